' Builds a printable offert as a PDF with iTextSharp. It sets margins on the Document passed in,
' opens it, and then writes the content in a fixed order: a logo, a company and customer header
' block, a strip of offert facts, a grouped product table, a totals block, an optional remark and
' a closing free text. Data comes from the shared m_myFactObject, label text from
' mMessages.translateEntry and fonts from m_Css. Every table is filled cell by cell at explicit
' positions, and each Drawing.Point gives the row first and the column second. Document, I/O and
' null-reference errors are logged and shown, and the document is still closed and returned
' afterwards.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Public Class template_Default

#Region "Functions standard template"
    ''' <summary>
    ''' Fills whichDoc and returns that same instance, already closed. The method sets the margins
    ''' and calls Open itself, so the caller passes a Document that has not been opened or written
    ''' to yet. Everything shown on the page is read from m_myFactObject at call time, so that
    ''' object must already hold the offert, its customer, its products and its totals.
    ''' </summary>
    Private Function generateOffertDoc_Template_3(ByVal whichDoc As Document) As Document

        ' Only DocumentException, IOException and NullReferenceException are caught below. Any
        ' other exception leaves the method without reaching NewPage or Close. After a caught
        ' exception, the steps after End Try still run, so a partly built document is closed and
        ' returned to the caller.
        Try

            ' The folder of the running assembly, not the current directory, is the base for the
            ' logo path, so logo.bmp has to sit next to the executable.
            Dim dirName As String = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)


            ' Splitting on both slash characters lets a path written with either separator be
            ' rebuilt with backslashes only.
            Dim dirNameArray() As String = dirName.Split("\"c, "/"c)
            Dim dirNameString As String = ""
            ' Rebuilds the assembly folder with a trailing backslash so that "logo.bmp" can be
            ' appended directly. For example, "C:\App\bin" splits into three parts and becomes
            ' "C:\App\bin\". A folder of two parts or fewer, such as a drive root, is used as it
            ' is, with a trailing backslash added when missing.
            If dirNameArray.Length > 2 Then
                ' Each part, including the last, gets a backslash appended, so in this branch the
                ' rebuilt folder always ends with one and "logo.bmp" can follow directly.
                For i As Integer = 0 To dirNameArray.GetUpperBound(0)
                    dirNameString &= dirNameArray(i) & "\"
                Next
            Else
                dirNameString = dirName
                If Not dirNameString.EndsWith("\") Then dirNameString &= "\"
            End If

            Dim img As iTextSharp.text.Image
            ' The logo is read from disk here, before whichDoc.Open. If reading it throws one of
            ' the caught exception types, the Try ends at this point, so the margins, Open and all
            ' content below are skipped, and only the NewPage and Close after End Try run.
            img = iTextSharp.text.Image.GetInstance(dirNameString & "logo.bmp")
            ' ScaleToFit resizes the image to fit inside a 400 by 75 point box while keeping its
            ' aspect ratio. For example, an 800 by 100 image becomes 400 by 50 (limited by width),
            ' and a 300 by 150 image becomes 150 by 75 (limited by height).
            img.ScaleToFit(400, 75)

            'create a header infoblock with right alignement
            Dim c As Chunk = New Chunk(img, 60, -40)

            'Create a paragraph for the main header infoblock, fill in the chuncks
            Dim c2 As Chunk = New Chunk(" ", FontFactory.GetFont("Helvetica-Bold", 5))

            'create a small header paragraph
            Dim pHeader As New Paragraph
            ' pLineSpacer holds a single 5-point bold space. The same Paragraph instance is added
            ' several times below, and each add produces a small vertical gap between blocks.
            Dim pLineSpacer As New Paragraph
            ' The image chunk was created with offsets 60 and -40, which shift the logo right of
            ' and below the point where pHeader would otherwise place it.
            pHeader.Add(c)
            pLineSpacer.Add(c2)

            'Set margins of new document
            whichDoc.SetMargins(0, 0, 40, 120)

            'open the document
            whichDoc.Open()

            'add header info
            whichDoc.Add(pHeader)
            ' The margins were set to 0 left, 0 right, 40 top and 120 bottom before Open, so the
            ' first page already uses them. The logo paragraph and one spacer therefore come
            ' first, at the top margin, ahead of every table.
            whichDoc.Add(pLineSpacer)


            ' These are relative column widths summing to 100: column 0 holds the company details,
            ' narrow column 1 holds thin rules, and column 2 holds the offert title and the
            ' customer block.
            Dim widths() As Single
            ReDim widths(2)
            widths(0) = 42
            widths(1) = 8
            widths(2) = 50

            ' Table(3, 9) gives three columns and nine rows. The Points below use row values 0 to
            ' 8 and column values 0 to 2, which matches that shape.
            Dim tblCompanyHeaderInfo As New Table(3, 9)
            ' With AutoFillEmptyCells off, positions that never get a cell stay blank instead of
            ' being filled with bordered default cells. Examples are row 5 of column 0 and row 0
            ' of column 1.
            tblCompanyHeaderInfo.AutoFillEmptyCells = False
            ' The table itself draws no border, so every visible line in this header comes from
            ' the borders of single cells.
            tblCompanyHeaderInfo.Border = Rectangle.NO_BORDER
            tblCompanyHeaderInfo.Widths = widths
            tblCompanyHeaderInfo.Alignment = Element.ALIGN_CENTER


            ''''First row
            'Add name of our company
            Dim cellCompName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            With cellCompName
                .Border = Rectangle.NO_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_MIDDLE
            End With
            ' The comment above says "First row", but because a Point is (row, column) this block
            ' fills column 0 from top to bottom. The order is: company name at row 0, a tiny gap
            ' at row 1, address at 2, telephone at 3, e-mail at 4, bank at 6, VAT at 7 and the RPR
            ' line at 8.
            tblCompanyHeaderInfo.AddCell(cellCompName, New Drawing.Point(0, 0))

            Dim cellCompNameLine As New Cell(New Phrase(" ", m_Css.tTiny))
            With cellCompNameLine
                .Border = Rectangle.NO_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            ' A tiny-font space at row 1 of column 0 keeps a small gap between the company name
            ' and the address line.
            tblCompanyHeaderInfo.AddCell(cellCompNameLine, New Drawing.Point(1, 0))


            'Address - Tel - Mail - btwNr
            Dim cellAddress As New Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            With cellAddress
                .Border = Rectangle.NO_BORDER
                .VerticalAlignment = Cell.ALIGN_BOTTOM
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            ' Street, zip and city are joined into one line as "street - zip city". The cell is
            ' bottom-aligned, so the text sits on the lower edge of its row.
            tblCompanyHeaderInfo.AddCell(cellAddress, New Drawing.Point(2, 0))

            ' The label comes from translateEntry with a key in angle brackets, followed by ": "
            ' and the telephone number. The VAT and RPR lines below use the same pattern.
            Dim cellTel As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            With cellTel
                .Border = Rectangle.NO_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_BOTTOM
            End With
            tblCompanyHeaderInfo.AddCell(cellTel, New Drawing.Point(3, 0))

            Dim cellMailAdress As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            With cellMailAdress
                .Border = Rectangle.NO_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_TOP
            End With
            tblCompanyHeaderInfo.AddCell(cellMailAdress, New Drawing.Point(4, 0))

            ' Reading bankBank.name requires bankBank to be set. If it is Nothing, a
            ' NullReferenceException is raised and handled by the matching catch at the end, and
            ' the rest of the document is skipped.
            Dim cellBank As New Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            With cellBank
                .Border = Rectangle.NO_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_MIDDLE
            End With
            tblCompanyHeaderInfo.AddCell(cellBank, New Drawing.Point(6, 0))

            Dim cellVat As New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            With cellVat
                .Border = Rectangle.NO_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellVat, New Drawing.Point(7, 0))

            ' The RPR line takes m_myFactObject.adressCity, the same company city that is used in
            ' the address line at row 2.
            Dim cellRPR As New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
            With cellRPR
                .Border = Rectangle.NO_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellRPR, New Drawing.Point(8, 0))


            ''''Second row
            'horizontal line
            Dim cellHorLine1 As New Cell(New Phrase(" ", m_Css.tTiny))
            With cellHorLine1
                .Border = Rectangle.BOTTOM_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            ' The comment above says "Second row", but this block fills column 1, the narrow gap
            ' column, at rows 1 to 8. Row 2 uses a left border and row 8 a right border; the rest
            ' use bottom borders.
            tblCompanyHeaderInfo.AddCell(cellHorLine1, New Drawing.Point(1, 1))

            Dim cellteller As New Cell(New Phrase(" ", m_Css.tTen))
            With cellteller
                .Border = Rectangle.LEFT_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_BOTTOM
            End With
            ' This cell has a left border instead of a bottom border, so the rule drawn in column
            ' 1 changes direction at row 2, next to the start of the boxed customer block.
            tblCompanyHeaderInfo.AddCell(cellteller, New Drawing.Point(2, 1))

            Dim cellTellerLine As New Cell(New Phrase(" ", m_Css.tTen))
            With cellTellerLine
                .Border = Rectangle.BOTTOM_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_BOTTOM
            End With
            tblCompanyHeaderInfo.AddCell(cellTellerLine, New Drawing.Point(3, 1))

            Dim cellVatLine As New Cell(New Phrase(" ", m_Css.tTen))
            With cellVatLine
                .Border = Rectangle.BOTTOM_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_BOTTOM
            End With
            tblCompanyHeaderInfo.AddCell(cellVatLine, New Drawing.Point(4, 1))

            Dim cellBankLine As New Cell(New Phrase(" ", m_Css.tTen))
            With cellBankLine
                .Border = Rectangle.BOTTOM_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellBankLine, New Drawing.Point(5, 1))

            Dim cellEhLine As New Cell(New Phrase(" ", m_Css.tTen))
            With cellEhLine
                .Border = Rectangle.BOTTOM_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellEhLine, New Drawing.Point(6, 1))

            Dim cellRprLine As New Cell(New Phrase("", m_Css.tTen))
            With cellRprLine
                .Border = Rectangle.BOTTOM_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellRprLine, New Drawing.Point(7, 1))

            Dim cellRightBorderLine As New Cell(New Phrase("", m_Css.tTen))
            With cellRightBorderLine
                .Border = Rectangle.RIGHT_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            ' The last cell of column 1 uses a right border, meeting the left edge of the boxed
            ' cells in column 2 at the bottom row.
            tblCompanyHeaderInfo.AddCell(cellRightBorderLine, New Drawing.Point(8, 1))

            '''Third row
            'receipt or offert
            Dim cellReceiptOfferState As New Cell(New Phrase(mMessages.translateEntry("<Offert>").ToUpper(), m_Css.tSixteenBold))
            With cellReceiptOfferState
                .Border = Rectangle.NO_BORDER
                .HorizontalAlignment = Cell.ALIGN_RIGHT
            End With
            ' The comment above says "Third row", but this block fills column 2. The offert title,
            ' translated and upper-cased in 16-point bold, takes row 0 and is right-aligned so it
            ' sits above the customer block in the widest column.
            tblCompanyHeaderInfo.AddCell(cellReceiptOfferState, New Drawing.Point(0, 2))

            Dim cellHorLine2 As New Cell(New Phrase("-", m_Css.tTiny))
            With cellHorLine2
                .Border = Rectangle.LEFT_BORDER
                .HorizontalAlignment = Cell.ALIGN_RIGHT
            End With
            ' Row 1 of column 2 holds a tiny "-" with a left border, between the title and the
            ' framed customer rows.
            tblCompanyHeaderInfo.AddCell(cellHorLine2, New Drawing.Point(1, 2))

            Dim cellReceiptRecipName As New Cell(New Phrase(" ", m_Css.tTiny))
            With cellReceiptRecipName
                .Border = Rectangle.BOX
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_BOTTOM
            End With
            ' Rows 2 to 7 of column 2 all use BOX borders, so together they form a framed block. A
            ' tiny blank is at row 2, the customer name at 3, the street at 4, a blank at 5, zip
            ' and city at 6 and a blank at 7; row 8 has only a right border.
            tblCompanyHeaderInfo.AddCell(cellReceiptRecipName, New Drawing.Point(2, 2))

            ' offert.completeCustomer must be set. If it is Nothing, the NullReferenceException
            ' catch ends the whole build at this point.
            Dim cellReceiptCustName As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.name, m_Css.tTwelve))
            With cellReceiptCustName
                .Border = Rectangle.BOX
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_BOTTOM
            End With
            tblCompanyHeaderInfo.AddCell(cellReceiptCustName, New Drawing.Point(3, 2))

            Dim cellReceiptCustAddress As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressStreet, m_Css.tTwelve))
            With cellReceiptCustAddress
                .Border = Rectangle.BOX
                .HorizontalAlignment = Cell.ALIGN_LEFT
                .VerticalAlignment = Cell.ALIGN_BOTTOM
            End With
            tblCompanyHeaderInfo.AddCell(cellReceiptCustAddress, New Drawing.Point(4, 2))

            Dim cellReceiptCustLine As New Cell(New Phrase("", m_Css.tTen))
            With cellReceiptCustLine
                .Border = Rectangle.BOX
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellReceiptCustLine, New Drawing.Point(5, 2))

            Dim cellReceiptCustCity As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressZip & " " & m_myFactObject.offert.completeCustomer.adressCity, m_Css.tTwelve))
            With cellReceiptCustCity
                .Border = Rectangle.BOX
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellReceiptCustCity, New Drawing.Point(6, 2))

            Dim cellReceiptCustCityLine As New Cell(New Phrase("", m_Css.tTen))
            With cellReceiptCustCityLine
                .Border = Rectangle.BOX
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellReceiptCustCityLine, New Drawing.Point(7, 2))

            Dim cellReceiptCustLine2 As New Cell(New Phrase("", m_Css.tTen))
            With cellReceiptCustLine2
                .Border = Rectangle.RIGHT_BORDER
                .HorizontalAlignment = Cell.ALIGN_LEFT
            End With
            tblCompanyHeaderInfo.AddCell(cellReceiptCustLine2, New Drawing.Point(8, 2))


            'add tbl to doc
            whichDoc.Add(tblCompanyHeaderInfo)
            ' The same spacer paragraph is added twice, stacking two small gaps under the header.
            whichDoc.Add(pLineSpacer)
            whichDoc.Add(pLineSpacer)


            '''Create table with offert product info
            'Header info
            widths = {20, 18, 26, 18, 18}
            ' Table(5, 2) gives five columns and two rows. Row 0 holds grey label cells and row 1
            ' the matching values, in this order: expiration date, customer VAT, customer name,
            ' offert date and offert number. The relative widths 20, 18, 26, 18 and 18 sum to 100.
            Dim tblOffertProductInfoHeader As New Table(5, 2)
            ' AutoFillEmptyCells is switched on for this table, but every one of the ten positions
            ' receives a cell below. The 0.5-point black border frames the whole strip.
            tblOffertProductInfoHeader.AutoFillEmptyCells = True
            tblOffertProductInfoHeader.BorderColor = BaseColor.BLACK
            tblOffertProductInfoHeader.BorderWidth = 0.5
            tblOffertProductInfoHeader.Cellpadding = 1.5
            tblOffertProductInfoHeader.Spacing = 0
            tblOffertProductInfoHeader.DefaultVerticalAlignment = Cell.ALIGN_MIDDLE
            tblOffertProductInfoHeader.Widths = widths

            Dim cellTotalHeader As New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            With cellTotalHeader
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            ' The expiration date label sits at row 0, column 0, and its value goes directly
            ' beneath it at row 1. Each of the later label and value pairs follows the same
            ' column-by-column pattern.
            tblOffertProductInfoHeader.AddCell(cellTotalHeader, New Drawing.Point(0, 0))

            ' exp_date is passed straight to the Phrase, so it appears as whatever text that value
            ' converts to.
            Dim cellTotal As New Cell(New Phrase(m_myFactObject.offert.exp_date, m_Css.tTenBold))
            With cellTotal
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
            End With
            tblOffertProductInfoHeader.AddCell(cellTotal, New Drawing.Point(1, 0))

            Dim cellVatHeader As New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            With cellVatHeader
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            tblOffertProductInfoHeader.AddCell(cellVatHeader, New Drawing.Point(0, 1))

            Dim cellCustomerVat As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.vat, m_Css.tTenBold))
            With cellCustomerVat
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
            End With
            tblOffertProductInfoHeader.AddCell(cellCustomerVat, New Drawing.Point(1, 1))

            Dim cellCustomerHeader As New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            With cellCustomerHeader
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            tblOffertProductInfoHeader.AddCell(cellCustomerHeader, New Drawing.Point(0, 2))

            Dim cellCustomer As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.name, m_Css.tTenBold))
            With cellCustomer
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
            End With
            tblOffertProductInfoHeader.AddCell(cellCustomer, New Drawing.Point(1, 2))

            Dim cellDateHeader As New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            With cellDateHeader
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            tblOffertProductInfoHeader.AddCell(cellDateHeader, New Drawing.Point(0, 3))

            Dim cellDate As New Cell(New Phrase(m_myFactObject.offert.offert_date, m_Css.tTenBold))
            With cellDate
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
            End With
            tblOffertProductInfoHeader.AddCell(cellDate, New Drawing.Point(1, 3))

            Dim cellOrderNrHeader As New Cell(New Phrase(mMessages.translateEntry("<Offert nr>"), m_Css.tTenBold))
            With cellOrderNrHeader
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            tblOffertProductInfoHeader.AddCell(cellOrderNrHeader, New Drawing.Point(0, 4))

            ' The offert id is converted to text with ToString for the offert number cell.
            Dim offertNr As String = m_myFactObject.offert.id.ToString
            Dim cellOrderNr As New Cell(New Phrase(offertNr, m_Css.tTenBold))
            With cellOrderNr
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_CENTER
                .VerticalAlignment = Cell.ALIGN_MIDDLE
            End With
            tblOffertProductInfoHeader.AddCell(cellOrderNr, New Drawing.Point(1, 4))


            whichDoc.Add(tblOffertProductInfoHeader)
            whichDoc.Add(pLineSpacer)


            '''Create a some table header
            Dim pTableHeaderLine As New Paragraph
            ' A centred rule made of underscores in the tLineFix font. It is built here but is
            ' only added around the remark further down.
            Dim cLineTableHeader As Chunk = New Chunk("_____________________________________", m_Css.tLineFix)
            pTableHeaderLine.Add(cLineTableHeader)
            pTableHeaderLine.Alignment = Element.ALIGN_CENTER


            ''Create table product info
            'create header
            widths = {5, 55, 10, 20, 10}

            Dim nrOffertProducts As Integer = 0
            nrOffertProducts = m_myFactObject.offert.listOfOffertProducts.Count
            ' Five columns, with nrOffertProducts + 3 rows as the starting size. Cells below are
            ' placed at rows up to cellIndex + 3, and cellIndex depends on how the products group
            ' by id.
            Dim tblOffertProductInfo As New Table(5, nrOffertProducts + 3)

            tblOffertProductInfo.AutoFillEmptyCells = False
            tblOffertProductInfo.DefaultVerticalAlignment = Cell.ALIGN_MIDDLE
            tblOffertProductInfo.DefaultHorizontalAlignment = Cell.ALIGN_CENTER
            tblOffertProductInfo.Cellpadding = 1.5
            ' Relative widths 5, 55, 10, 20 and 10: a narrow indent column, the description,
            ' quantity, unit price and line amount.
            tblOffertProductInfo.Widths = widths

            ' add header
            Dim cellDescrHead As New Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            ' The description header spans columns 0 and 1, so the next header is placed at column
            ' 2 and no cell is placed at column 1 of row 0.
            cellDescrHead.Colspan = 2
            With cellDescrHead
                .Leading = 8
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            tblOffertProductInfo.AddCell(cellDescrHead, New Drawing.Point(0, 0))

            cellDescrHead = New Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            With cellDescrHead
                .Leading = 8
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            tblOffertProductInfo.AddCell(cellDescrHead, New Drawing.Point(0, 2))


            cellDescrHead = New Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            With cellDescrHead
                .Leading = 8
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            tblOffertProductInfo.AddCell(cellDescrHead, New Drawing.Point(0, 3))


            cellDescrHead = New Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            With cellDescrHead
                .Leading = 8
                .VerticalAlignment = Cell.ALIGN_MIDDLE
                .BackgroundColor = BaseColor.LightGray
            End With
            tblOffertProductInfo.AddCell(cellDescrHead, New Drawing.Point(0, 4))


            'fill table with data
            Dim cellIndex As Integer = 1
            ' Holds the prodDetails ids whose group has already been written. Each distinct id is
            ' printed once, in the order of its first appearance in listOfOffertProducts.
            Dim deliveruTopicList As New List(Of Long)
            ' Example with entries whose ids are 7, 9 and 7. The first entry writes the id-7 main
            ' row at row 1, and its inner loop writes detail rows 2 and 3 for both id-7 entries,
            ' leaving cellIndex at 4. The id-9 entry writes rows 4 and 5, leaving cellIndex at 6.
            ' The last entry is skipped because 7 is already listed.
            For Each product As cProduct_Offert In m_myFactObject.offert.listOfOffertProducts
                'select only products who aren't delivery topic
                If Not deliveruTopicList.Contains(product.prodDetails.id) Then
                    Dim totalProduct As Double = product.quantity * product.netprice
                    Dim totalProductString As String = returnToCurrencyDbl(totalProduct, 2)
                    ' The id is recorded before the inner loop runs, so later entries with the
                    ' same id fail the Contains check and are not printed a second time.
                    deliveruTopicList.Add(product.prodDetails.id)

                    'write main product
                    'product description (for offert only)
                    Dim ProductDescription = New Phrase(" " & product.prodDetails.name, m_Css.tTen)

                    Dim productCell As New Cell(ProductDescription)
                    productCell.Colspan = 2
                    productCell.HorizontalAlignment = Cell.ALIGN_LEFT
                    productCell.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
                    ' Each group starts with a main row: the product name, with a leading space,
                    ' spans columns 0 and 1, and blank cells fill columns 2 to 4. All of these
                    ' have top and left borders, so a horizontal rule opens every group.
                    tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 0))

                    'product quantity (for offert only)
                    productCell = New Cell(New Phrase(" ", m_Css.tTen))
                    productCell.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
                    tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 2))

                    'product amount (for offert only)
                    productCell = New Cell(New Phrase(" ", m_Css.tTen))
                    productCell.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
                    tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 3))

                    'product total amount (for offert only)
                    productCell = New Cell(New Phrase(" ", m_Css.tTen))
                    productCell.HorizontalAlignment = Cell.ALIGN_RIGHT
                    productCell.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
                    tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 4))
                    ' cellIndex always holds the next free row. It is shared across all groups, so
                    ' the rows of each group follow directly after those of the previous one.
                    cellIndex += 1

                    'loop extra detail of product
                    For Each productDetail As cProduct_Offert In m_myFactObject.offert.listOfOffertProducts
                        'only products with same main-product type
                        If productDetail.prodDetails.id = product.prodDetails.id Then
                            'write product detail
                            'set total
                            Dim totalProductDetail As Double = productDetail.quantity * productDetail.netprice
                            Dim totalProductDetailString As String = returnToCurrencyDbl(totalProductDetail, 2)

                            'set extra description
                            Dim myExtraDescription As Phrase
                            ' AndAlso checks that prodInDetails is set before its serial is read.
                            ' When the serial is not empty, it is added on a new line as five
                            ' spaces and "S/N = " followed by the serial. Otherwise only
                            ' prodDetails.description is shown.
                            If Not productDetail.prodInDetails Is Nothing AndAlso productDetail.prodInDetails.serial.Length > 0 Then
                                myExtraDescription = New Phrase(productDetail.prodDetails.description & vbCrLf & "     S/N = " & productDetail.prodInDetails.serial, m_Css.tSmall)
                            Else
                                myExtraDescription = New Phrase(productDetail.prodDetails.description, m_Css.tSmall)
                            End If

                            ' Wrapping the description in a new Phrase gives a phrase whose
                            ' Leading can be set to 8, keeping the lines of a two-line description
                            ' with a serial close together.
                            Dim myExtraDescriptionString As New Phrase(myExtraDescription)
                            myExtraDescriptionString.Leading = 8

                            'product description (for offert only)
                            productCell = New Cell(New Phrase(" ", m_Css.tTen))
                            productCell.Leading = 8
                            productCell.HorizontalAlignment = Cell.ALIGN_LEFT
                            productCell.Border = Rectangle.LEFT_BORDER
                            ' Each detail row starts with a blank column 0 that has only a left
                            ' border. This indents the description in column 1, which carries a
                            ' bottom border.
                            tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 0))

                            productCell = New Cell(myExtraDescriptionString)
                            productCell.Leading = 8
                            productCell.HorizontalAlignment = Cell.ALIGN_LEFT
                            productCell.Border = Rectangle.BOTTOM_BORDER
                            tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 1))

                            'product quantity (for offert only)
                            productCell = New Cell(New Phrase(productDetail.quantity, m_Css.tTen))
                            productCell.Leading = 8
                            productCell.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
                            ' The entry's quantity goes into column 2 of the detail row, under the
                            ' quantity header.
                            tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 2))

                            'product tarif (for offert only)
                            productCell = New Cell(New Phrase(returnToCurrencyDbl(productDetail.netprice, 2), m_Css.tTen))
                            productCell.Leading = 8
                            productCell.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
                            ' The unit price is formatted with returnToCurrencyDbl using 2 and
                            ' placed in column 3.
                            tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 3))

                            'product total amount (for offert only)
                            productCell = New Cell(New Phrase(totalProductDetailString & " ", m_Css.tTen))
                            productCell.Leading = 8
                            productCell.HorizontalAlignment = Cell.ALIGN_RIGHT
                            productCell.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
                            ' The line amount is quantity times netprice, for example 3 × 12.5 =
                            ' 37.5, formatted with returnToCurrencyDbl using 2. A trailing space
                            ' keeps the right-aligned value clear of the cell edge.
                            tblOffertProductInfo.AddCell(productCell, New Drawing.Point(cellIndex, 4))
                            ' Each detail row moves cellIndex on by one, so an id that appears n
                            ' times uses 1 + n rows in total.
                            cellIndex += 1
                        End If
                    Next
                End If
            Next


            'add another empty cell
            Dim cellLeeg As New Cell(New Phrase("  ", m_Css.tTen))
            ' cellLeeg is a blank cell spanning columns 0 and 1, and cellLeegLast is a blank
            ' single-column cell. The same two Cell objects are placed at several positions below.
            cellLeeg.Colspan = 2
            cellLeeg.VerticalAlignment = Cell.ALIGN_MIDDLE
            cellLeeg.HorizontalAlignment = Cell.ALIGN_LEFT
            cellLeeg.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER

            Dim cellLeegLast As New Cell(New Phrase("  ", m_Css.tTen))
            cellLeegLast.VerticalAlignment = Cell.ALIGN_MIDDLE
            cellLeegLast.HorizontalAlignment = Cell.ALIGN_LEFT
            cellLeegLast.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
            ' The three trailing blank rows are placed at cellIndex + 1, + 2 and + 3, and no cell
            ' is placed in row cellIndex itself. In the 7, 9, 7 example, rows 7, 8 and 9 are used
            ' and row 6 gets no cell.
            tblOffertProductInfo.AddCell(cellLeeg, New Drawing.Point(cellIndex + 1, 0))

            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 1, 2))
            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 1, 3))
            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 1, 4))

            Dim cellPricelist As New Cell(New Phrase(" ", m_Css.tSmallBold))
            cellPricelist.Colspan = 2
            cellPricelist.Leading = 8
            cellPricelist.VerticalAlignment = Cell.ALIGN_MIDDLE
            cellPricelist.HorizontalAlignment = Cell.ALIGN_LEFT
            cellPricelist.Border = Rectangle.TOP_BORDER + Rectangle.LEFT_BORDER
            ' The middle trailing row uses cellPricelist, a spanning blank cell in tSmallBold with
            ' leading 8, in place of cellLeeg.
            tblOffertProductInfo.AddCell(cellPricelist, New Drawing.Point(cellIndex + 2, 0))

            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 2, 2))
            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 2, 3))
            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 2, 4))


            tblOffertProductInfo.AddCell(cellLeeg, New Drawing.Point(cellIndex + 3, 0))
            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 3, 2))
            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 3, 3))
            tblOffertProductInfo.AddCell(cellLeegLast, New Drawing.Point(cellIndex + 3, 4))

            'Add table order product info to document
            whichDoc.Add(tblOffertProductInfo)


            '''Create table with extra discount/vat info
            'Header info
            Dim tblOffertTotalsHeader As Table
            widths = {50, 15, 20, 15}
            ' Four columns: column 0 holds the free messages, column 1 is a blank spacer, column 2
            ' holds the labels and column 3 the amounts. Seven rows is exactly what the largest
            ' case needs: subtotal, two discounts, intermediate total, tax, spacer and grand
            ' total.
            tblOffertTotalsHeader = New Table(4, 7)
            tblOffertTotalsHeader.AutoFillEmptyCells = False
            tblOffertTotalsHeader.DefaultVerticalAlignment = Cell.ALIGN_MIDDLE
            tblOffertTotalsHeader.DefaultHorizontalAlignment = Cell.ALIGN_CENTER
            tblOffertTotalsHeader.Cellpadding = 1.5
            tblOffertTotalsHeader.Border = Rectangle.NO_BORDER
            ' Offset adds 5 points of space between this table and the product table above it.
            tblOffertTotalsHeader.Offset = 5
            tblOffertTotalsHeader.Widths = widths

            Dim cellEmptyUpHead As New Cell(New Phrase(" ", m_Css.tTenBold))
            With cellEmptyUpHead
                .Leading = 8

                .VerticalAlignment = Cell.ALIGN_MIDDLE

                .Border = Rectangle.NO_BORDER
            End With
            ' Row 0 is the subtotal line. Its columns 0 and 1 both get the shared blank cell.
            tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(0, 0))
            tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(0, 1))

            Dim cellTierTotalHead As New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            With cellTierTotalHead
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_RIGHT
                .Border = Rectangle.NO_BORDER
                .UseVariableBorders = True
            End With
            tblOffertTotalsHeader.AddCell(cellTierTotalHead, New Drawing.Point(0, 2))


            ' Each amount in this table is shown as the currency symbol, a space and the value
            ' from returnToCurrencyDbl with 2. Here the value is offertTotalNet.
            Dim cellTierTotal As New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.offertTotalNet, 2), m_Css.tTen))
            With cellTierTotal
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_RIGHT
                .UseVariableBorders = True
            End With
            tblOffertTotalsHeader.AddCell(cellTierTotal, New Drawing.Point(0, 3))

            'set counter to know where to write vat
            Dim cvat As Integer = 1

            'set extra discount info (procentual or absolute), if present, to String
            If m_myFactObject.offert.amount_discount > 0 Then
                ' The absolute discount is always the first optional line, so it uses row 1
                ' directly instead of cvat, which starts at 1 and is then raised to 2.
                tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(1, 0))
                tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(1, 1))

                Dim cellAbsDisc As New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                With cellAbsDisc
                    .Leading = 8
                    .HorizontalAlignment = Cell.ALIGN_RIGHT
                    .Border = Rectangle.NO_BORDER
                    .UseVariableBorders = True
                End With
                tblOffertTotalsHeader.AddCell(cellAbsDisc, New Drawing.Point(1, 2))


                cellTierTotal = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.amount_discount, 2), m_Css.tTen))
                With cellTierTotal
                    .Leading = 8
                    .HorizontalAlignment = Cell.ALIGN_RIGHT
                    .UseVariableBorders = True
                End With
                tblOffertTotalsHeader.AddCell(cellTierTotal, New Drawing.Point(1, 3))
                cvat = cvat + 1
            End If

            If m_myFactObject.offert.percent_discount > 0 Then
                ' The percentage discount line goes to row cvat: row 1 when there is no absolute
                ' discount, and row 2 when there is one.
                tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat, 0))
                tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat, 1))

                ' The percentage is inserted in brackets after the label, so a percent_discount of
                ' 10 gives a label ending in "(10%) ".
                Dim cellAbsDisc As New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & m_myFactObject.offert.percent_discount & "%) ", m_Css.tTen))
                With cellAbsDisc
                    .Leading = 8
                    .HorizontalAlignment = Cell.ALIGN_RIGHT
                    .Border = Rectangle.NO_BORDER
                    .UseVariableBorders = True
                End With
                tblOffertTotalsHeader.AddCell(cellAbsDisc, New Drawing.Point(cvat, 2))


                ' The amount shown is OffertTotalNetWithDiscount minus offertTotalNet. For
                ' example, a net total of 200 and a discounted total of 180 give −20, so the
                ' reduction appears as a negative figure.
                cellTierTotal = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.OffertTotalNetWithDiscount - m_myFactObject.offert.offertTotalNet, 2), m_Css.tTen))
                With cellTierTotal
                    .Leading = 8
                    .HorizontalAlignment = Cell.ALIGN_RIGHT
                    .UseVariableBorders = True
                End With
                tblOffertTotalsHeader.AddCell(cellTierTotal, New Drawing.Point(cvat, 3))
                cvat = cvat + 1
            End If

            ' The intermediate total, showing OffertTotalNetWithDiscount, is written only when at
            ' least one discount line was written above.
            If m_myFactObject.offert.amount_discount > 0 OrElse m_myFactObject.offert.percent_discount > 0 Then
                tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat, 0))
                tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat, 1))

                Dim cellOpBtw As New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                With cellOpBtw
                    .Leading = 8
                    .HorizontalAlignment = Cell.ALIGN_RIGHT
                    .Border = Rectangle.NO_BORDER
                    .UseVariableBorders = True
                End With
                tblOffertTotalsHeader.AddCell(cellOpBtw, New Drawing.Point(cvat, 2))

                cellTierTotal = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.OffertTotalNetWithDiscount, 2), m_Css.tTen))
                With cellTierTotal
                    .Leading = 8
                    .HorizontalAlignment = Cell.ALIGN_RIGHT
                    .UseVariableBorders = True
                End With
                tblOffertTotalsHeader.AddCell(cellTierTotal, New Drawing.Point(cvat, 3))
                cvat = cvat + 1
            End If


            If m_myFactObject.offert.taxFree = True Then
                ' When taxFree is set, the tax-free text from the settings goes in column 0 of the
                ' same row as the tax line that follows.
                Dim cellTaxFreeMess As New Cell(New Phrase(My.MySettings.Default.taxFreeText, m_Css.tSmall))
                With cellTaxFreeMess
                    .Leading = 8
                    .HorizontalAlignment = Cell.ALIGN_LEFT
                    .Border = Rectangle.NO_BORDER
                    .UseVariableBorders = True
                End With
                tblOffertTotalsHeader.AddCell(cellTaxFreeMess, New Drawing.Point(cvat, 0))
            End If

            ' The tax line is written in every case, at whatever row cvat has reached after the
            ' optional lines.
            tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat, 1))

            ' OffertAverageVat is shown in brackets after the translated tax label, and the amount
            ' cell beside it shows offertTotalVat.
            Dim cellTotVatHead As New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " (" & m_myFactObject.offert.OffertAverageVat & "%) ", m_Css.tTen))
            With cellTotVatHead
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_RIGHT
                .Border = Rectangle.NO_BORDER
                .UseVariableBorders = True
            End With
            tblOffertTotalsHeader.AddCell(cellTotVatHead, New Drawing.Point(cvat, 2))

            cellTierTotal = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.offertTotalVat, 2), m_Css.tTen))
            With cellTierTotal
                .Leading = 8
                .HorizontalAlignment = Cell.ALIGN_RIGHT
                .UseVariableBorders = True
            End With
            tblOffertTotalsHeader.AddCell(cellTierTotal, New Drawing.Point(cvat, 3))


            ' Row cvat + 1 is a blank spacer across all four columns. With no discount, the tax
            ' line is at row 1, the spacer at row 2 and the grand total at row 3. With both
            ' discounts, these are rows 4, 5 and 6.
            tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat + 1, 0))
            tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat + 1, 1))
            tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat + 1, 2))
            tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat + 1, 3))


            If m_myFactObject.printDuplex = True Then
                ' When duplex printing is on, the note about the general conditions goes in column
                ' 0 of the grand-total row.
                Dim cellFreeMess As New Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
                With cellFreeMess
                    .Leading = 8
                    .HorizontalAlignment = Cell.ALIGN_LEFT
                    .Border = Rectangle.NO_BORDER
                    .UseVariableBorders = True
                End With
                tblOffertTotalsHeader.AddCell(cellFreeMess, New Drawing.Point(cvat + 2, 0))

            End If

            tblOffertTotalsHeader.AddCell(cellEmptyUpHead, New Drawing.Point(cvat + 2, 1))

            Dim cellFullTotalHead As New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            With cellFullTotalHead
                .Leading = 12
                .HorizontalAlignment = Cell.ALIGN_RIGHT
                .Border = Rectangle.NO_BORDER
                .UseVariableBorders = True
            End With
            tblOffertTotalsHeader.AddCell(cellFullTotalHead, New Drawing.Point(cvat + 2, 2))


            ' The grand total shows offertTotalAll in 11-point bold. BorderWidth 2 makes its
            ' border heavier than that of the other amount cells, and UseBorderPadding includes
            ' that border width in the cell padding.
            Dim cellFullTotal As New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.offertTotalAll, 2), m_Css.tElevenBold))
            With cellFullTotal
                .Leading = 12
                .UseBorderPadding = True
                .HorizontalAlignment = Cell.ALIGN_RIGHT
                .BorderWidth = 2
                .UseVariableBorders = True
            End With
            tblOffertTotalsHeader.AddCell(cellFullTotal, New Drawing.Point(cvat + 2, 3))

            'add the header info
            whichDoc.Add(tblOffertTotalsHeader)
            ' One spacer separates the totals from the optional remark block or the closing free
            ' text.
            whichDoc.Add(pLineSpacer)

            'set offert remark if printed
            If m_myFactObject.offert.useRemark = True Then
                'create a small sender paragraph
                Dim pRemark As New Paragraph
                pRemark.Alignment = Element.ALIGN_CENTER
                Dim cRemark As Chunk = New Chunk(" ", m_Css.tSmall)
                pRemark.Add(cRemark)

                Dim pRemarkHead As New Paragraph
                pRemarkHead.Alignment = Element.ALIGN_CENTER
                ' The remark block is written only when useRemark is set. It consists of a bold
                ' centred heading and the remark text from offert.remark.
                Dim cRemarkHead As Chunk = New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                pRemarkHead.Add(cRemarkHead)

                Dim pRemarkString As New Paragraph
                pRemarkString.Alignment = Element.ALIGN_CENTER
                Dim cRemarkString As Chunk = New Chunk(m_myFactObject.offert.remark, m_Css.tMedium)
                pRemarkString.Add(cRemarkString)

                'add the tables to the document
                whichDoc.Add(pTableHeaderLine)
                ' The underscore rule built earlier is added before the heading and again after
                ' the remark text, so the same Paragraph instance frames the block on both sides.
                whichDoc.Add(pRemarkHead)
                whichDoc.Add(pRemarkString)
                whichDoc.Add(pTableHeaderLine)
            End If

            'create a small sender paragraph
            Dim pFree As New Paragraph
            pFree.Alignment = Element.ALIGN_CENTER
            ' The free text from the settings ends the content in every path that gets this far,
            ' whether or not a remark was written.
            Dim cFree As Chunk = New Chunk(My.MySettings.Default.myFreeText, m_Css.tTenBold)
            pFree.Add(cFree)
            whichDoc.Add(pFree)

        Catch deEx As DocumentException
            ' Each handler logs the exception through Main.err.appendError with a translated label
            ' and shows its message in a message box. Execution then continues after End Try.
            Main.err.appendError(deEx, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(deEx.Message)
        Catch ioEx As IOException
            Main.err.appendError(ioEx, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioEx.Message)
        Catch nEx As NullReferenceException
            Main.err.appendError(nEx, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(nEx.Message)
        End Try

        ' This runs outside the Try, whenever printDuplex is set, including after a caught
        ' exception. It is the last step before the document is closed.
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If

        ' Close runs on every path that reaches this point, so the Document returned to the caller
        ' is closed and cannot take more content.
        whichDoc.Close()

        'return doc
        Return whichDoc

    End Function
#End Region

End Class
