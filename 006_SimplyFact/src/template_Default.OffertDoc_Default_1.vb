' Builds the PDF layout of an offer into an iTextSharp document that the caller supplies. It reads
' the offer, the customer, the issuing company and bank details from m_myFactObject, and a few
' flags and texts from My.Settings. The sections are added in a fixed order: a logo and
' customer-code header, a sender, customer and bank block, a label and value summary, the product
' lines grouped by product id, a totals block, an optional remark, and a free text. The method
' opens the document after setting margins, closes it before returning, and logs and displays
' three kinds of exceptions.
Imports System.IO
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports system.Data.OleDb
Imports System.Data.SqlClient
Imports System
Imports System.ComponentModel
Imports System.Reflection

Partial Public Class template_Default


    ''' <summary>
    ''' Opens whichDoc, adds every section, then closes it and returns the same instance, so the
    ''' caller gets back a document that is already closed. The tables use iTextSharp's Table class,
    ''' which places cells by System.Drawing.Point. In these calls X is the row and Y is the column:
    ''' mainTable is declared with 5 columns and 13 rows, and its points reach (12, 4).
    ''' </summary>
    Private Function generateOffertDoc_Default_1(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document

        Dim image As iTextSharp.text.Image
        Dim cTitle As Chunk

        ' Receives the folder of the running assembly with a trailing backslash, so the logo file
        ' name can be appended directly.
        Dim logofilepath As String
        Try


            ' The logo is searched next to the executing assembly, not in the current working
            ' directory.
            Dim folderPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' Splitting on both "\" and "/" means the rebuilt path uses only backslashes, even
            ' when the folder path contains forward slashes.
            Dim secs() As String = folderPath.Split("\"c, "/"c)
            logofilepath = ""

            ' The path is rebuilt segment by segment, so it ends in a backslash and "logo.bmp" can
            ' be appended. Example: "C:\App\Bin" splits into 3 parts and becomes "C:\App\Bin\".
            ' With two parts or fewer, the folder is used as it is, with a trailing backslash
            ' added when missing.
            If secs.Length > 2 Then

                For i As Integer = 0 To secs.GetUpperBound(0)

                    logofilepath = logofilepath & secs(i) & "\"

                Next i

            Else

                logofilepath = folderPath.TrimEnd("\"c) & "\"

            End If

            ' Loads "logo.bmp" from that folder. If the load fails, control jumps to the Catch
            ' blocks below and none of the layout that follows is added.
            image = iTextSharp.text.Image.GetInstance(logofilepath & "logo.bmp")
            ' ScaleToFit keeps the aspect ratio inside a 400 by 75 box. For example, an 800 by 100
            ' image uses the smaller factor, min(400/800, 75/100) = 0.5, and becomes 400 by 50.
            image.ScaleToFit(400, 75)
            ' Wraps the image in a chunk with an offset of 0 horizontally and 20 vertically, so it
            ' can be placed in a table cell.
            cTitle = New Chunk(image, 0, 20)

            ' A single space in 5 pt Helvetica-Bold. The paragraph par built from it below serves
            ' as a small vertical spacer between tables.
            Dim spaces As New Chunk(" ", FontFactory.GetFont("Helvetica-Bold", 5))

            ' Relative widths: the logo column gets 70 parts of the width and the customer-code
            ' column 30.
            Dim imgWidthsL As Single() = {70, 30}
            ' One row and two columns: the logo at (0, 0) and the customer code at (0, 1).
            Dim mainTableL As New Table(2, 1)

            mainTableL.AutoFillEmptyCells = False
            mainTableL.Border = Rectangle.NO_BORDER
            mainTableL.Widths = imgWidthsL
            mainTableL.Alignment = Element.ALIGN_MIDDLE

            ' Logo
            Dim cellLogo As New Cell(cTitle)
            cellLogo.Border = Rectangle.NO_BORDER
            cellLogo.HorizontalAlignment = Element.ALIGN_LEFT
            cellLogo.VerticalAlignment = Element.ALIGN_TOP
            cellLogo.Leading = 8.0F
            mainTableL.AddCell(cellLogo, New System.Drawing.Point(0, 0))

            Dim cellLeft As Cell

            ' When the customer code is empty, the cell holds only a tiny ".", so the cell is
            ' never left without content. A code of Nothing makes .Length raise
            ' NullReferenceException, which the matching Catch below handles.
            If m_myFactObject.offert.completeCustomer.code.Length > 0 Then
                cellLeft = New Cell(New Phrase(mMessages.translateEntry("<Customer code>") & ": " & vbNewLine & m_myFactObject.offert.completeCustomer.code, m_Css.tTen))
            Else
                cellLeft = New Cell(New Phrase(".", m_Css.tTiny))
            End If

            cellLeft.Border = Rectangle.NO_BORDER
            cellLeft.HorizontalAlignment = Element.ALIGN_RIGHT
            cellLeft.VerticalAlignment = Element.ALIGN_TOP
            cellLeft.Leading = 8.0F

            mainTableL.AddCell(cellLeft, New System.Drawing.Point(0, 1))
            ' A negative offset reduces the space iText leaves above this header table.
            mainTableL.Offset = -30


            ' create empty paragraph
            Dim par As New Paragraph
            ' add a empty line chunk to paragraph
            par.Add(spaces)



            ' we set the margins
            whichDoc.SetMargins(0, 0, 40, 120)
            ' SetMargins runs before Open, so the first page already uses these margins. Nothing
            ' can be added to whichDoc before Open.
            whichDoc.Open()
            whichDoc.Add(mainTableL)

            '_______________________________MAIN TABLE FIRST TABLE_____________________________________________________

            Dim imgWidths As Single() = {42, 8, 15, 15, 20}
            ' A 5-column, 13-row grid. Column 0 lists the sender (company name, street, zip and
            ' city, email, web, phone, mobile, fax, VAT, RPR). Columns 1 to 4, rows 1 to 9, form a
            ' bordered box with the customer address. Rows 10 to 12 hold up to three bank accounts
            ' as name (columns 1 and 2), BIC (column 3) and IBAN (column 4).
            Dim mainTable As New Table(5, 13)
            mainTable.AutoFillEmptyCells = False
            mainTable.Border = Rectangle.NO_BORDER
            mainTable.Widths = imgWidths
            mainTable.Alignment = Element.ALIGN_MIDDLE
            ' The negative cell spacing pulls adjacent cells slightly together.
            mainTable.Cellspacing = -1.5

            ' The uppercase offer title spans all 5 columns of row 0 and is aligned right.
            Dim cell As New Cell(New Phrase(mMessages.translateEntry("<Offert>").ToUpper, m_Css.tSixteenBold))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_RIGHT

            cell.Colspan = 5
            mainTable.AddCell(cell, New System.Drawing.Point(0, 0))

            cell = New Cell(New Phrase(" ", m_Css.tTiny))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            ' Row 1, column 0 is a blank, so the company name starts on row 2, level with the
            ' customer name.
            mainTable.AddCell(cell, New System.Drawing.Point(1, 0))

            '-------------------------- second half first line -----------------------'

            cell = New Cell(New Phrase(".", m_Css.tTen))
            cell.Border = Rectangle.BOTTOM_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.Colspan = 4
            ' Only the bottom border of this 4-column cell is drawn. It gives the top edge of the
            ' customer box, which runs from row 2 down to row 8.
            mainTable.AddCell(cell, New System.Drawing.Point(1, 1))

            cell = New Cell(New Phrase(m_myFactObject.compName, m_Css.tThirteenBold))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            mainTable.AddCell(cell, New System.Drawing.Point(2, 0))

            cell = New Cell(New Phrase(" ", m_Css.tTen))

            cell.Border = Rectangle.LEFT_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_MIDDLE
            cell.Rowspan = 7

            ' Column 1, spanning rows 2 to 8, draws only a left border. This is the left edge of
            ' the customer box, while the cells in columns 2 to 4 supply the right edge.
            mainTable.AddCell(cell, New System.Drawing.Point(2, 1))

            '-------------------------- second half first line (end) -----------------------'

            cell = New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tTen))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            mainTable.AddCell(cell, New System.Drawing.Point(3, 0))

            cell = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.name, m_Css.tThirteenBold))
            cell.Border = Rectangle.RIGHT_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            cell.Colspan = 3
            cell.Rowspan = 2
            ' The customer name, street and zip/city each span 3 columns and 2 rows, at rows 2, 4
            ' and 6. Together with the single row 8 below, they fill columns 2 to 4 for rows 2 to
            ' 8, matching the left-edge cell.
            mainTable.AddCell(cell, New System.Drawing.Point(2, 2))

            ' The sender's country is shown by its uppercased code, after the zip and city.
            cell = New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity & " - " & m_myFactObject.adressCountry.code.ToUpper, m_Css.tTen))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            mainTable.AddCell(cell, New System.Drawing.Point(4, 0))

            cell = New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(5, 0))

            cell = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressStreet, m_Css.tThirteenBold))
            cell.Border = Rectangle.RIGHT_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_MIDDLE
            cell.Colspan = 3
            cell.Rowspan = 2
            mainTable.AddCell(cell, New System.Drawing.Point(4, 2))

            cell = New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmallGrey))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(6, 0))

            cell = New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(7, 0))

            cell = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressZip & " " & m_myFactObject.offert.completeCustomer.adressCity, m_Css.tThirteenBold))
            cell.Border = Rectangle.RIGHT_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_TOP
            cell.Colspan = 3
            cell.Rowspan = 2
            mainTable.AddCell(cell, New System.Drawing.Point(6, 2))

            ' The mobile number comes from My.Settings, unlike the other sender contact data,
            ' which come from m_myFactObject.
            If My.Settings.myMobile.Length > 0 Then
                cell = New Cell(New Phrase(mMessages.translateEntry("<Mobile>") & ": " & My.Settings.myMobile, m_Css.tSmallGrey))
            Else
                cell = New Cell(New Phrase(".", m_Css.tTiny))
            End If


            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(8, 0))

            ' Row 8 of the box is an empty cell with a right border, so the box's right edge
            ' continues down to row 9.
            cell = New Cell(New Phrase("", m_Css.tTen))
            cell.Border = Rectangle.RIGHT_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.Colspan = 3
            mainTable.AddCell(cell, New System.Drawing.Point(8, 2))

            If m_myFactObject.faxNr.Length > 0 Then
                cell = New Cell(New Phrase(mMessages.translateEntry("<Fax>") & ": " & m_myFactObject.faxNr, m_Css.tSmallGrey))
            Else
                cell = New Cell(New Phrase(".", m_Css.tTiny))
            End If
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(9, 0))

            ' Only the top border of this 4-column cell at row 9 is drawn, closing the bottom of
            ' the customer box.
            cell = New Cell(New Phrase("", m_Css.tTen))
            cell.Border = Rectangle.TOP_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.Colspan = 4
            mainTable.AddCell(cell, New System.Drawing.Point(9, 1))

            cell = New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr.ToUpper, m_Css.tMedium))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(10, 0))

            ' The first bank account is printed unconditionally, and its name, BIC and IBAN are
            ' uppercased.
            cell = New Cell(New Phrase(m_myFactObject.bankBank.name.ToUpper, m_Css.tMedium))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_RIGHT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            cell.Colspan = 2
            mainTable.AddCell(cell, New System.Drawing.Point(10, 1))

            cell = New Cell(New Phrase(m_myFactObject.bankBank.bic.ToUpper, m_Css.tMedium))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_CENTER
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            mainTable.AddCell(cell, New System.Drawing.Point(10, 3))

            cell = New Cell(New Phrase(m_myFactObject.bankIban.ToUpper, m_Css.tMedium))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(10, 4))


            ' The RPR line depends on a boolean setting, not on whether the RPR text is empty.
            ' When the flag is off, a tiny "." keeps the cell filled.
            If My.Settings.myInvoiceMentionRpr Then
                cell = New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & My.Settings.myRPR, m_Css.tMedium))
            Else
                cell = New Cell(New Phrase(".", m_Css.tTiny))
            End If
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(11, 0))

            ' The second bank account shows only when bankActive2 is set. Otherwise its three
            ' cells get a single space in the same font, so row 11 keeps its height.
            If m_myFactObject.bankActive2 Then
                cell = New Cell(New Phrase(m_myFactObject.bankBankName2.ToUpper, m_Css.tMedium))
            Else
                cell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_RIGHT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            cell.Colspan = 2
            mainTable.AddCell(cell, New System.Drawing.Point(11, 1))

            If m_myFactObject.bankActive2 Then
                cell = New Cell(New Phrase(m_myFactObject.bankBankBic2.ToUpper, m_Css.tMedium))
            Else
                cell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_CENTER
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            mainTable.AddCell(cell, New System.Drawing.Point(11, 3))

            If m_myFactObject.bankActive2 Then
                cell = New Cell(New Phrase(m_myFactObject.bankIban2.ToUpper, m_Css.tMedium))
            Else
                cell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(11, 4))


            ' Row 12, column 0 has no sender field, so a tiny "." fills it.
            cell = New Cell(New Phrase(".", m_Css.tTiny))
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(12, 0))

            ' The third bank account follows the same rule as the second, using bankActive3.
            If m_myFactObject.bankActive3 Then
                cell = New Cell(New Phrase(m_myFactObject.bankBankName3.ToUpper, m_Css.tMedium))
            Else
                cell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_RIGHT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            cell.Colspan = 2
            mainTable.AddCell(cell, New System.Drawing.Point(12, 1))

            If m_myFactObject.bankActive3 Then
                cell = New Cell(New Phrase(m_myFactObject.bankBankBic3.ToUpper, m_Css.tMedium))
            Else
                cell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_CENTER
            cell.VerticalAlignment = Element.ALIGN_BOTTOM
            mainTable.AddCell(cell, New System.Drawing.Point(12, 3))

            If m_myFactObject.bankActive3 Then
                cell = New Cell(New Phrase(m_myFactObject.bankIban3.ToUpper, m_Css.tMedium))
            Else
                cell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            cell.Border = Rectangle.NO_BORDER
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.VerticalAlignment = Element.ALIGN_BOTTOM

            mainTable.AddCell(cell, New System.Drawing.Point(12, 4))


            whichDoc.Add(mainTable)

            ' The same spacer paragraph instance is added twice here, and again later, for extra
            ' vertical space.
            whichDoc.Add(par)
            whichDoc.Add(par)

            '--------------------------------------------------------------------------------------------------------------
            '_______________________________MAIN TABLE SECOND TABLE_____________________________________________________

            Dim cellX As Cell
            Dim imgWidths1 As Single() = {20, 18, 26, 18, 18}
            Dim mainTable1 As New Table(5, 2)
            ' Unlike the other tables, empty positions in this one are filled automatically, and
            ' its bordered cells come from the table's default borders.
            mainTable1.AutoFillEmptyCells = True
            mainTable1.BorderColor = BaseColor.BLACK
            mainTable1.BorderWidth = 0.5

            mainTable1.Cellpadding = 1.5
            mainTable1.Spacing = 0
            mainTable1.DefaultVerticalAlignment = Element.ALIGN_MIDDLE

            mainTable1.Widths = imgWidths1


            'Expiration date
            cellX = New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            cellX.Leading = 8.0F

            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE

            ' Row 0 holds the light-grey labels and row 1 the values below them. The pairs are:
            ' expiration date, customer VAT, customer name, offer date and offer number.
            cellX.BackgroundColor = BaseColor.LightGray
            mainTable1.AddCell(cellX, New System.Drawing.Point(0, 0))

            cellX = New Cell(New Phrase(m_myFactObject.offert.exp_date, m_Css.tTenBold))
            cellX.Leading = 8.0F

            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable1.AddCell(cellX, New System.Drawing.Point(1, 0))

            'Vat
            cellX = New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            cellX.Leading = 8.0F
            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE

            cellX.BackgroundColor = BaseColor.LightGray
            mainTable1.AddCell(cellX, New System.Drawing.Point(0, 1))

            cellX = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.vat, m_Css.tTenBold))
            cellX.Leading = 8.0F
            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable1.AddCell(cellX, New System.Drawing.Point(1, 1))

            'Customer
            cellX = New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            cellX.Leading = 8.0F
            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE

            cellX.BackgroundColor = BaseColor.LightGray
            mainTable1.AddCell(cellX, New System.Drawing.Point(0, 2))

            cellX = New Cell(New Phrase(m_myFactObject.offert.completeCustomer.name, m_Css.tTenBold))
            cellX.Leading = 8.0F
            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable1.AddCell(cellX, New System.Drawing.Point(1, 2))

            'Date
            cellX = New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            cellX.Leading = 8.0F
            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE

            cellX.BackgroundColor = BaseColor.LightGray
            mainTable1.AddCell(cellX, New System.Drawing.Point(0, 3))

            cellX = New Cell(New Phrase(m_myFactObject.offert.offert_date, m_Css.tTenBold))
            cellX.Leading = 8.0F
            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable1.AddCell(cellX, New System.Drawing.Point(1, 3))


            cellX = New Cell(New Phrase(mMessages.translateEntry("<Offert nr>"), m_Css.tTenBold))
            cellX.Leading = 8.0F
            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE

            cellX.BackgroundColor = BaseColor.LightGray
            mainTable1.AddCell(cellX, New System.Drawing.Point(0, 4))

            ' The offer id is converted with ToString before it is shown as the offer number.
            Dim febR As String = m_myFactObject.offert.id.ToString
            cellX = New Cell(New Phrase(febR, m_Css.tTenBold))
            cellX.Leading = 8.0F
            cellX.HorizontalAlignment = Element.ALIGN_CENTER
            cellX.VerticalAlignment = Element.ALIGN_MIDDLE
            mainTable1.AddCell(cellX, New System.Drawing.Point(1, 4))


            whichDoc.Add(mainTable1)
            whichDoc.Add(par)

            '--------------------------------------------------------------------------------------------------------------
            '_______________________________TABLE HEADER OFFERT_____________________________________________________

            Dim cParLine As New Paragraph
            ' This underscore line paragraph is used only in the remark section, before and after
            ' the remark.
            Dim ChunkLine As New Chunk("_____________________________________", m_Css.tLineFix)
            cParLine.Add(ChunkLine)
            cParLine.Alignment = Element.ALIGN_CENTER


            '_______________________________TABLE DETAILS OFFERT_____________________________________________________

            Dim imgWidths2 As Single() = {5, 55, 10, 20, 10}
            ' The initial row count is the number of offer lines plus 3, covering the header row
            ' and spare rows. Cells are placed later by explicit row index ix2.
            Dim rix As Integer = 0
            rix = m_myFactObject.offert.listOfOffertProducts.Count
            Dim mainTable2 As New Table(5, rix + 3)

            mainTable2.AutoFillEmptyCells = False
            mainTable2.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            mainTable2.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            mainTable2.Cellpadding = 1.5
            mainTable2.Widths = imgWidths2


            Dim cell2 As Cell


            '1 line
            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            ' The description header spans columns 0 and 1. Columns 2, 3 and 4 are quantity, unit
            ' price and amount.
            cell2.Colspan = 2
            cell2.Leading = 8.0F
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            cell2.BackgroundColor = BaseColor.LightGray
            mainTable2.AddCell(cell2, New System.Drawing.Point(0, 0))
            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))

            cell2.Leading = 8.0F
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            cell2.BackgroundColor = BaseColor.LightGray
            mainTable2.AddCell(cell2, New System.Drawing.Point(0, 2))

            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            cell2.Leading = 8.0F
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE

            cell2.BackgroundColor = BaseColor.LightGray
            mainTable2.AddCell(cell2, New System.Drawing.Point(0, 3))

            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            cell2.Leading = 8.0F
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            cell2.BackgroundColor = BaseColor.LightGray
            mainTable2.AddCell(cell2, New System.Drawing.Point(0, 4))

            ' Row index for the next product row. It starts at 1 because row 0 is the header.
            Dim ix2 As Integer = 1
            ' Product ids whose group has already been written. It makes each distinct id produce
            ' exactly one group, however many offer lines share that id.
            Dim cListOfSummedProducts As New List(Of Long)
            ' For each id seen for the first time, one heading row with the product name is
            ' written, then one detail row for every offer line with that id, found by scanning
            ' the whole list again. Example: ids [7, 9, 7] give heading 7 in row 1, details in
            ' rows 2 and 3, heading 9 in row 4 and its detail in row 5, leaving ix2 at 6.
            For Each FPr As cProduct_Offert In m_myFactObject.offert.listOfOffertProducts


                If cListOfSummedProducts.Contains(FPr.prodDetails.id) = False Then

                    Dim linTotal As Double = FPr.quantity * FPr.netprice
                    Dim TotalLine As String = returnToCurrencyDbl(linTotal, 2)

                    cListOfSummedProducts.Add(FPr.prodDetails.id)

                    Dim cp As Phrase
                    ' The leading space indents the product name slightly from the left border.
                    cp = New Phrase(" " & FPr.prodDetails.name, m_Css.tTen)

                    cell2 = New Cell(cp)
                    cell2.Colspan = 2
                    cell2.HorizontalAlignment = Element.ALIGN_LEFT

                    ' Or combines the two border constants, so the cell gets both the right and
                    ' the left border.
                    cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER

                    ' The heading row leaves columns 2 to 4 as single-space cells with side
                    ' borders, so the vertical column lines continue through it.
                    mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 0))

                    cell2 = New Cell(New Phrase(" ", m_Css.tTen))

                    cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER

                    mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 2))

                    cell2 = New Cell(New Phrase(" ", m_Css.tTen))

                    cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER

                    mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 3))

                    cell2 = New Cell(New Phrase(" ", m_Css.tTen))
                    cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                    cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER

                    mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 4))

                    ix2 = ix2 + 1

                    ' The inner scan also matches the outer line itself, so the first offer line
                    ' of a group appears as a detail row too.
                    For Each FPrS As cProduct_Offert In m_myFactObject.offert.listOfOffertProducts
                        If FPrS.prodDetails.id = FPr.prodDetails.id Then

                            Dim linTotal2 As Double = FPrS.quantity * FPrS.netprice
                            Dim TotalLine2 As String = returnToCurrencyDbl(linTotal2, 2)

                            Dim cp2 As Phrase
                            ' The serial is appended on a second line only when prodInDetails
                            ' exists and its serial is non-empty. The Nothing check runs first
                            ' because AndAlso short-circuits.
                            If Not (FPrS.prodInDetails Is Nothing) AndAlso FPrS.prodInDetails.serial.Length > 0 Then
                                cp2 = New Phrase(FPrS.prodDetails.description & vbNewLine & "     S/N = " & FPrS.prodInDetails.serial, m_Css.tSmall)
                            Else
                                cp2 = New Phrase(FPrS.prodDetails.description, m_Css.tSmall)

                            End If


                            ' A copy of the description phrase with an 8 pt leading, so multi-line
                            ' descriptions stay compact.
                            Dim cp2a As New Phrase(cp2)
                            cp2a.Leading = 8

                            ' Column 0 is an empty cell with only a left border and column 1 has
                            ' only a right border. Together they look like one indented
                            ' description column.
                            cell2 = New Cell(New Phrase(" ", m_Css.tTen))
                            cell2.Leading = 8
                            cell2.HorizontalAlignment = Element.ALIGN_LEFT
                            cell2.Border = Rectangle.LEFT_BORDER
                            mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 0))

                            cell2 = New Cell(cp2a)
                            cell2.Leading = 8
                            cell2.HorizontalAlignment = Element.ALIGN_LEFT
                            cell2.Border = Rectangle.RIGHT_BORDER
                            mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 1))

                            cell2 = New Cell(New Phrase(FPrS.quantity, m_Css.tTen))
                            cell2.Leading = 8

                            cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 2))

                            ' The unit price and the line total (quantity times netprice) both
                            ' pass through returnToCurrencyDbl with 2 as the second argument.
                            cell2 = New Cell(New Phrase(returnToCurrencyDbl(FPrS.netprice, 2), m_Css.tTen))
                            cell2.Leading = 8

                            cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 3))

                            cell2 = New Cell(New Phrase(TotalLine2 & " ", m_Css.tTen))
                            cell2.Leading = 8
                            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                            cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            mainTable2.AddCell(cell2, New System.Drawing.Point(ix2, 4))

                            ' Each detail row advances ix2, so after the loops ix2 is one past the
                            ' last product row.
                            ix2 = ix2 + 1

                        End If
                    Next

                End If

            Next

            ' These blank cells are created once and the same instances are added at several
            ' positions. Their side borders carry the column lines down below the products.
            Dim cellBlankWide As New Cell(New Phrase("  ", m_Css.tTen))
            cellBlankWide.Colspan = 2
            cellBlankWide.VerticalAlignment = Element.ALIGN_MIDDLE
            cellBlankWide.HorizontalAlignment = Element.ALIGN_LEFT
            cellBlankWide.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER

            Dim cellBlankLine As New Cell(New Phrase("  ", m_Css.tTen))
            cellBlankLine.VerticalAlignment = Element.ALIGN_MIDDLE
            cellBlankLine.HorizontalAlignment = Element.ALIGN_LEFT
            cellBlankLine.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER


            ' blank lines
            mainTable2.AddCell(cellBlankWide, New System.Drawing.Point(ix2 + 1, 0))

            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 1, 2))

            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 1, 3))

            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 1, 4))


            ' The middle filler row uses a small bold font and 8 pt leading, so it is lower than
            ' the two rows around it.
            Dim cellBlankSmall As New Cell(New Phrase(" ", m_Css.tSmallBold))
            cellBlankSmall.Colspan = 2
            cellBlankSmall.Leading = 8.0F
            cellBlankSmall.VerticalAlignment = Element.ALIGN_MIDDLE
            cellBlankSmall.HorizontalAlignment = Element.ALIGN_LEFT
            cellBlankSmall.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
            mainTable2.AddCell(cellBlankSmall, New System.Drawing.Point(ix2 + 2, 0))

            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 2, 2))

            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 2, 3))

            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 2, 4))

            mainTable2.AddCell(cellBlankWide, New System.Drawing.Point(ix2 + 3, 0))


            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 3, 2))

            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 3, 3))

            mainTable2.AddCell(cellBlankLine, New System.Drawing.Point(ix2 + 3, 4))

            whichDoc.Add(mainTable2)

            '--------------------------------------------------------------------------------------------------------------
            '_______________________________TABLE TOTALS OFFERT_____________________________________________________
            Dim mainTable3 As New Table(4, 7)
            mainTable3.AutoFillEmptyCells = False
            mainTable3.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            mainTable3.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            mainTable3.Cellpadding = 1.5
            mainTable3.Border = Rectangle.NO_BORDER
            ' A positive offset leaves 5 units of space above the totals table.
            mainTable3.Offset = 5


            Dim imgWidths3 As Single() = {50, 15, 20, 15}
            mainTable3.Widths = imgWidths3

            ' One shared borderless blank cell fills the spacer positions throughout this table.
            Dim cellBlank As New Cell(New Phrase(" ", m_Css.tTenBold))
            cellBlank.Leading = 8.0F
            cellBlank.VerticalAlignment = Element.ALIGN_MIDDLE

            cellBlank.Border = Rectangle.NO_BORDER

            mainTable3.AddCell(cellBlank, New System.Drawing.Point(0, 0))
            mainTable3.AddCell(cellBlank, New System.Drawing.Point(0, 1))

            'Subtotal
            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            cell2.Leading = 8.0F

            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.Border = Rectangle.NO_BORDER
            cell2.UseVariableBorders = True

            mainTable3.AddCell(cell2, New System.Drawing.Point(0, 2))

            ' Row 0 always shows the net subtotal, prefixed by the currency symbol.
            cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.offertTotalNet, 2), m_Css.tTen))
            cell2.Leading = 8.0F
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT

            cell2.UseVariableBorders = True

            mainTable3.AddCell(cell2, New System.Drawing.Point(0, 3))

            ' Row 0 is taken by the subtotal, so optional rows start at 1.
            Dim ri As Integer = 1
            'line discount amount
            If m_myFactObject.offert.amount_discount > 0 Then
                mainTable3.AddCell(cellBlank, New System.Drawing.Point(1, 0))
                mainTable3.AddCell(cellBlank, New System.Drawing.Point(1, 1))

                cell2 = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                cell2.Leading = 8.0F

                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True

                mainTable3.AddCell(cell2, New System.Drawing.Point(1, 2))

                cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.amount_discount, 2), m_Css.tTen))
                cell2.Leading = 8.0F
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.UseVariableBorders = True

                mainTable3.AddCell(cell2, New System.Drawing.Point(1, 3))

                ri = ri + 1


            Else

            End If


            'line discountpercent---------
            If m_myFactObject.offert.percent_discount > 0 Then

                mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri, 0))
                mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri, 1))

                cell2 = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & CDbl(m_myFactObject.offert.percent_discount) & "%) ", m_Css.tTen))
                cell2.Leading = 8.0F

                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True

                mainTable3.AddCell(cell2, New System.Drawing.Point(ri, 2))

                ' The amount shown is the discounted total minus the net total. For example, 900 −
                ' 1000 gives −100, which is passed to returnToCurrencyDbl.
                cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.OffertTotalNetWithDiscount - m_myFactObject.offert.offertTotalNet, 2), m_Css.tTen))
                cell2.Leading = 8.0F
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT

                cell2.UseVariableBorders = True

                mainTable3.AddCell(cell2, New System.Drawing.Point(ri, 3))

                ri = ri + 1

            Else

            End If

            ' A discounted total row is added when either discount is positive, so it directly
            ' follows the discount rows.
            If m_myFactObject.offert.amount_discount > 0 OrElse m_myFactObject.offert.percent_discount > 0 Then
                mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri, 0))
                mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri, 1))
                cell2 = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                cell2.Leading = 8.0F

                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True

                mainTable3.AddCell(cell2, New System.Drawing.Point(ri, 2))

                cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.OffertTotalNetWithDiscount, 2), m_Css.tTen))
                cell2.Leading = 8.0F
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT

                cell2.UseVariableBorders = True

                mainTable3.AddCell(cell2, New System.Drawing.Point(ri, 3))

                ri = ri + 1

            Else

            End If

            'Tax free
            If m_myFactObject.offert.taxFree Then
                cell2 = New Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
                cell2.Leading = 8.0F
                cell2.HorizontalAlignment = Element.ALIGN_LEFT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True
                mainTable3.AddCell(cell2, New System.Drawing.Point(ri, 0))

            End If

            mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri, 1))
            ' The tax label shows OffertAverageVat as a percentage, followed by offertTotalVat in
            ' the amount column.
            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " (" & m_myFactObject.offert.OffertAverageVat & "%) ", m_Css.tTen))
            cell2.Leading = 8.0F

            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.Border = Rectangle.NO_BORDER
            cell2.UseVariableBorders = True

            mainTable3.AddCell(cell2, New System.Drawing.Point(ri, 2))

            cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.offertTotalVat, 2), m_Css.tTen))
            cell2.Leading = 8.0F
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT

            cell2.UseVariableBorders = True

            mainTable3.AddCell(cell2, New System.Drawing.Point(ri, 3))

            ' Row ri + 1 is an empty spacer across all four columns before the grand total.
            mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri + 1, 0))

            mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri + 1, 1))

            mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri + 1, 2))

            mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri + 1, 3))

            ' When duplex printing is set, a note about conditions on the back is placed in column
            ' 0, beside the grand total.
            If m_myFactObject.printDuplex Then
                cell2 = New Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
                cell2.Leading = 8.0F
                cell2.HorizontalAlignment = Element.ALIGN_LEFT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True
                mainTable3.AddCell(cell2, New System.Drawing.Point(ri + 2, 0))
            End If

            mainTable3.AddCell(cellBlank, New System.Drawing.Point(ri + 2, 1))
            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            cell2.Leading = 12.0F

            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.Border = Rectangle.NO_BORDER
            cell2.UseVariableBorders = True

            mainTable3.AddCell(cell2, New System.Drawing.Point(ri + 2, 2))

            ' The grand total uses a larger bold font and a border width of 2, with border padding
            ' enabled, so it stands out from the other amounts.
            cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.offert.offertTotalAll, 2), m_Css.tElevenBold))
            cell2.Leading = 12.0F
            cell2.UseBorderPadding = True
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT


            cell2.BorderWidth = 2
            cell2.UseVariableBorders = True

            mainTable3.AddCell(cell2, New System.Drawing.Point(ri + 2, 3))

            whichDoc.Add(mainTable3)

            'Remark
            whichDoc.Add(par)
            ' The remark block is added only when useRemark is set. The remark heading and text
            ' are centred between two copies of the underscore line paragraph.
            If m_myFactObject.offert.useRemark Then
                '--------------------------------------------------------------------------------------------------------------
                '_______________________________TABLE REMARK_____________________________________________________


                Dim lineP As New Paragraph
                lineP.Alignment = Element.ALIGN_CENTER
                Dim line As New Chunk(" ", m_Css.tSmall)
                lineP.Add(line)

                Dim cParLineRemark As New Paragraph
                cParLineRemark.Alignment = Element.ALIGN_CENTER
                Dim ChunkLineRemark As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                cParLineRemark.Add(ChunkLineRemark)

                Dim cParRemark As New Paragraph
                cParRemark.Alignment = Element.ALIGN_CENTER
                Dim ChunkRemark As New Chunk(m_myFactObject.offert.remark, m_Css.tMedium)
                cParRemark.Add(ChunkRemark)

                ' The same cParLine instance is added both before and after the remark.
                whichDoc.Add(cParLine)
                whichDoc.Add(cParLineRemark)
                whichDoc.Add(cParRemark)
                whichDoc.Add(cParLine)

                '--------------------------------------------------------------------------------------------------------------
            End If

            Dim cParLineFree As New Paragraph
            cParLineFree.Alignment = Element.ALIGN_CENTER
            ' The free text from My.Settings is added whenever the layout reaches this point,
            ' whether or not there is a remark.
            Dim cChunkLineFree As New Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            cParLineFree.Add(cChunkLineFree)

            whichDoc.Add(cParLineFree)

        Catch de As iTextSharp.text.DocumentException
            ' Only DocumentException, IOException and NullReferenceException are caught; each is
            ' logged and shown in a message box. Whatever was added before the failure stays in
            ' the document. Execution then continues to the duplex and Close steps below, while
            ' exceptions of other types leave the method before Close.
            My.Forms.Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As System.IO.IOException

            My.Forms.Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        Catch ie As NullReferenceException

            ' A NullReferenceException here can come from any Nothing value read from
            ' m_myFactObject, such as a missing string before .Length or .ToUpper.
            My.Forms.Main.err.appendError(ie, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(ie.Message)
        End Try


        ' Runs after the Try block whether or not an exception was caught, and requests a new page
        ' when duplex printing is set.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If

        ' Closing finishes the document, so the caller cannot add further content to the returned
        ' instance.
        whichDoc.Close()

        ' Returns the same document object that was passed in.
        Return whichDoc

    End Function
 

End Class
