Imports System.Drawing.Printing
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports SimplyFact.mMessages
Imports SimplyFact.CBarCode
Imports SimplyFact.cCSS_ITEXTSHARP
Imports System.IO
Imports TemplateParser

Partial Public Class template_Default


#Region "Template_reminder_1"
    ''' <summary>
    ''' Builds a payment reminder for the current invoice into the Document passed in. Company,
    ''' customer and invoice data come from the shared m_myFactObject, and fonts come from m_Css.
    ''' The caller must pass a document that is not yet open, because the margins are set just
    ''' before Open. Content goes in from top to bottom: the logo, the company name, the company
    ''' header table, the customer table, the article labels, one row per invoice line, the totals
    ''' and an optional remark.
    ''' </summary>
    Private Function generateOutReminderDoc_Template_1(ByVal whichDoc As Document, ByVal useEuroForm As Boolean) As Document
        ' Everything from loading the logo to the remark sits in one Try. So a DocumentException
        ' or IOException at any step stops the rest of the content, and control then falls through
        ' to the closing code after End Try.
        Try
            Dim logo As iTextSharp.text.Image
            ' The logo is read from the program folder. ScaleAbsolute forces it to 100 × 50 points
            ' whatever the bitmap's aspect ratio, and the chunk shifts it 15 points right and 15
            ' down.
            logo = iTextSharp.text.Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            logo.ScaleAbsolute(100, 50)
            Dim pdflogo As New Chunk(logo, 15, -15)

            ' The logo and the company name go into two separate paragraphs so that only the name
            ' is centred. The logo paragraph keeps its default alignment and is added first, which
            ' places the image above the name.
            Dim logo_paragraph As New Paragraph
            Dim toCheck_paragraph As New Paragraph
            ' The company name is printed centred in bold 20-point Helvetica under the logo.
            Dim pdftext As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))

            logo_paragraph.Add(pdflogo)
            toCheck_paragraph.Add(pdftext)
            toCheck_paragraph.Alignment = Element.ALIGN_CENTER

            ' Margins are left, right, top and bottom in points, and they are set before Open so
            ' the first page uses them. The Euro form keeps 240 points free at the bottom and 20
            ' at each side. Single-sided printing keeps 120 at the bottom and duplex printing
            ' keeps 40.
            If useEuroForm Then
                whichDoc.SetMargins(20, 20, 40, 40 * 6)
            Else
                If m_myFactObject.printDuplex Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 40 * 3)
                End If
            End If

            ' Content can only be added once the document is open, so every Add below depends on
            ' this call coming before it.
            whichDoc.Open()

            whichDoc.Add(logo_paragraph)
            whichDoc.Add(toCheck_paragraph)

            ' Table(columns, rows) is used with Point(row, column) throughout. This header has 4
            ' columns of 4 rows, filled one column at a time: the company address, then VAT,
            ' telephone and fax, then the bank details, then the web and e-mail addresses.
            Dim toCheck_table As New Table(4, 4)
            ' With AutoFillEmptyCells off, only the positions added below get cells; the empty
            ' slots are filled by explicit borderless cells with an empty phrase.
            toCheck_table.AutoFillEmptyCells = False
            ' This NO_BORDER applies to the table itself. Each cell below sets its own Border one
            ' by one.
            toCheck_table.Border = Rectangle.NO_BORDER
            toCheck_table.Alignment = Element.ALIGN_MIDDLE
            '---------------------
            Dim pdfEmpty_A__Cell As Cell
            'Cell 0,0                 
            Dim pdftext_Opdrachtgever As New Phrase(m_myFactObject.compName, m_Css.tSmall)
            ' Column 0 of the header holds the company's postal address. It starts with the
            ' company name again, even though the name is already printed large above the table.
            Dim pdftext_Opdrachtgever_Cell As New Cell(pdftext_Opdrachtgever)
            pdftext_Opdrachtgever_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_Opdrachtgever_Cell, New Point(0, 0))
            'Cell 1,0
            Dim pdftext_Adress As New Phrase(m_myFactObject.adressStreet, m_Css.tSmall)
            Dim pdftext_Adress_Cell As New Cell(pdftext_Adress)

            pdftext_Adress_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_Adress_Cell, New Point(1, 0))
            'Cell 2,0               
            Dim pdftext_Zip_City As New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall)
            Dim pdftext_Zip_City_Cell As New Cell(pdftext_Zip_City)
            pdftext_Zip_City_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_Zip_City_Cell, New Point(2, 0))
            'Cell 3,0
            Dim pdftext_Country As New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall)
            Dim pdftext_Country_Cell As New Cell(pdftext_Country)
            pdftext_Country_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_Country_Cell, New Point(3, 0))
            'Cell 0,1
            Dim pdftext_VatNr As New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall)
            Dim pdftext_VatNr_Cell As New Cell(pdftext_VatNr)
            pdftext_VatNr_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_VatNr_Cell, New Point(0, 1))
            'Cell 1,1  - EMPTY 
            pdfEmpty_A__Cell = New Cell(New Phrase("", m_Css.tSmall))
            pdfEmpty_A__Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdfEmpty_A__Cell, New Point(1, 1))
            'Cell 2,1
            Dim pdftext_telNr As New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall)
            Dim pdftext__telNr_Cell As New Cell(pdftext_telNr)
            pdftext__telNr_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext__telNr_Cell, New Point(2, 1))
            'Cell 3,1
            Dim pdftext_FaxNr As New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall)
            Dim pdftext_FaxNr_Cell As New Cell(pdftext_FaxNr)
            pdftext_FaxNr_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_FaxNr_Cell, New Point(3, 1))
            'Cell 0,2
            Dim pdftext_BankNaam As New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall)
            Dim pdftext_BankNaam_Cell As New Cell(pdftext_BankNaam)
            pdftext_BankNaam_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_BankNaam_Cell, New Point(0, 2))
            'Cell 1,2
            Dim pdftext_BankNr As New Phrase(m_myFactObject.bankAccount, m_Css.tSmall)
            Dim pdftext_BankNr_Cell As New Cell(pdftext_BankNr)
            pdftext_BankNr_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_BankNr_Cell, New Point(1, 2))
            'Cell 2,2
            Dim pdftext_BankBic As New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall)
            Dim pdftext_BankBic_Cell As New Cell(pdftext_BankBic)
            pdftext_BankBic_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_BankBic_Cell, New Point(2, 2))
            'Cell 3,2
            Dim pdftext_BankIban As New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall)
            Dim pdftext_BankIban_Cell As New Cell(pdftext_BankIban)
            pdftext_BankIban_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_BankIban_Cell, New Point(3, 2))
            '-----------------------------------------------------------------------------------------------
            Dim pdftext_Web As New Phrase(m_myFactObject.webAdress, m_Css.tSmall)
            Dim pdftext_Web_Cell As New Cell(pdftext_Web)
            pdftext_Web_Cell.Border = Rectangle.NO_BORDER
            ' Web and e-mail fill only rows 0 and 1 of column 3. Rows 2 and 3 of that column get
            ' the empty cells added next.
            toCheck_table.AddCell(pdftext_Web_Cell, New Point(0, 3))
            '-----------------------------------------------------------------------------------------------
            Dim pdftext_Email As New Phrase(m_myFactObject.emailAdress, m_Css.tSmall)
            Dim pdftext_Email_Cell As New Cell(pdftext_Email)
            pdftext_Email_Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdftext_Email_Cell, New Point(1, 3))
            '-----------------------------------------------------------------------------------------------
            '                                          EMPTY CELL
            pdfEmpty_A__Cell = New Cell(New Phrase("", m_Css.tSmall))
            pdfEmpty_A__Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdfEmpty_A__Cell, New Point(2, 3))
            '-----------------------------------------------------------------------------------------------
            '                                          EMPTY CELL
            pdfEmpty_A__Cell = New Cell(New Phrase("", m_Css.tSmall))
            pdfEmpty_A__Cell.Border = Rectangle.NO_BORDER
            toCheck_table.AddCell(pdfEmpty_A__Cell, New Point(3, 3))
            '-----------------------------------------------------------------------------------------------
            whichDoc.Add(toCheck_table)
            '-------------------------------------------------------------------------------------
            'produce the middle table with clientinfo
            Dim toCheck_tableMid As New Table(3, 4)
            ' The client table has 3 columns. Column 0 carries the date, customer id, customer VAT
            ' and reminder number, and column 2 carries the customer's name and address. No cell
            ' is added to column 1, so it stays as a gap between the two blocks.
            toCheck_tableMid.Alignment = Element.ALIGN_MIDDLE
            toCheck_tableMid.AutoFillEmptyCells = False
            toCheck_tableMid.Border = Rectangle.NO_BORDER
            '--------
            'cell 0,0
            '--------
            Dim pdfDate_Cell As New Cell(New Phrase(mMessages.translateEntry("<Date>") & " : " & m_myFactObject.out_Invoice.invoice_date, m_Css.tMediumBold))
            pdfDate_Cell.Border = Rectangle.NO_BORDER
            toCheck_tableMid.AddCell(pdfDate_Cell, New Point(0, 0))
            '---------
            'Cell 1,0
            '---------
            Dim pdfcustomerID_Cell As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.out_Invoice.completeCustomer.id, m_Css.tMediumBold))
            pdfcustomerID_Cell.Border = Rectangle.NO_BORDER
            toCheck_tableMid.AddCell(pdfcustomerID_Cell, New Point(1, 0))
            '--------
            'Cell 2,0
            '--------
            Dim pdfcustomerVAT_Cell As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tMediumBold))
            pdfcustomerVAT_Cell.Border = Rectangle.NO_BORDER
            toCheck_tableMid.AddCell(pdfcustomerVAT_Cell, New Point(2, 0))
            '--------
            'Cell 3,0
            '--------
            Dim overDueInvoiceNr As String
            Dim invNr As Long
            ' The invoice number passes through a Long before it becomes text. Long.ToString gives
            ' digits without group separators, and those digits are what the zero padding below
            ' counts.
            invNr = m_myFactObject.out_Invoice.invoice_nr
            overDueInvoiceNr = invNr.ToString

            ' Pads the invoice number on the left with zeros up to myNumFixCount digits, so 42
            ' with a count of 6 prints as "000042". A number that is already as long or longer is
            ' left unchanged, and the outer length check means the loop only starts while the
            ' string is shorter.
            If My.Settings.myNumUseFixCount = True Then
                If overDueInvoiceNr.Length < My.Settings.myNumFixCount Then
                    ' Each pass prepends exactly one character. Starting from a shorter string,
                    ' the length therefore reaches myNumFixCount exactly, and the equality test
                    ' ends the loop.
                    Do While Not overDueInvoiceNr.Length = My.Settings.myNumFixCount
                        overDueInvoiceNr = "0" & overDueInvoiceNr
                    Loop
                End If
            Else
            End If

            ' The reminder number uses tBigBold, unlike the tMediumBold of the other cells in
            ' column 0.
            Dim pdfReminderNr_Ref_Cell As New Cell(New Phrase(mMessages.translateEntry("<Reminder invoice nr>") & " : " & overDueInvoiceNr, m_Css.tBigBold))
            pdfReminderNr_Ref_Cell.Border = Rectangle.NO_BORDER
            toCheck_tableMid.AddCell(pdfReminderNr_Ref_Cell, New Point(3, 0))
            '--------
            'cell 0,2
            '--------
            Dim pdfCompName_Cell As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tMediumBold))
            pdfCompName_Cell.Border = Rectangle.NO_BORDER
            toCheck_tableMid.AddCell(pdfCompName_Cell, New Point(0, 2))
            '-------
            'cell 1,2
            '-------
            Dim pdfCompAdress_Cell As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tMedium))
            pdfCompAdress_Cell.Border = Rectangle.NO_BORDER
            toCheck_tableMid.AddCell(pdfCompAdress_Cell, New Point(1, 2))
            '-------
            'cell 2,2
            '-------
            Dim pdfCompZip_City_Cell As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tMedium))
            pdfCompZip_City_Cell.Border = Rectangle.NO_BORDER
            toCheck_tableMid.AddCell(pdfCompZip_City_Cell, New Point(2, 2))
            '-------
            'cell 3,2
            '--------
            Dim pdfCompCountry_Cell As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressCountry.name, m_Css.tMedium))
            pdfCompCountry_Cell.Border = Rectangle.NO_BORDER
            toCheck_tableMid.AddCell(pdfCompCountry_Cell, New Point(3, 2))
            '--------
            whichDoc.Add(toCheck_tableMid)
            ' -- Horizontal Line
            Dim p As New Paragraph("  __________________________________________________", m_Css.tLineBold)
            p.Alignment = Element.ALIGN_MIDDLE
            ' pFix is a single paragraph added more than once: under the product lines and above
            ' and below the remark.
            Dim pFix As New Paragraph("_____________________________________", m_Css.tLineFix)
            pFix.Alignment = Element.ALIGN_CENTER

            ''---------------------------------------------------------------------------------------------
            'produce the table
            Dim toCheck_Article As New Table(6, 1)
            toCheck_Article.Alignment = Element.ALIGN_MIDDLE
            toCheck_Article.AutoFillEmptyCells = False
            ' The table draws a top border and each label cell draws a bottom border, so the
            ' labels sit between two horizontal rules.
            toCheck_Article.Border = Rectangle.TOP_BORDER
            '--------------------------------------------------------------------------------------------------------
            Dim toCompute_ArticleCell_Widths(5) As Single
            toCompute_ArticleCell_Widths(0) = 10 'article code
            toCompute_ArticleCell_Widths(1) = 10 'article quantity
            toCompute_ArticleCell_Widths(2) = 45 'article description
            toCompute_ArticleCell_Widths(3) = 15 'article netprice
            toCompute_ArticleCell_Widths(4) = 10 'article vat
            toCompute_ArticleCell_Widths(5) = 10 'article total
            ' These widths are relative and add up to 100. The products table below reuses the
            ' same array, so its columns line up under these labels.
            Dim ToCompute_ArticleCellWidths_final() As Single = toCompute_ArticleCell_Widths
            toCheck_Article.Widths = ToCompute_ArticleCellWidths_final
            '---------------------------------------------------------------------------------------------------------------------            
            '---------
            'Cell 0,0
            '----------
            Dim pdfArticle_row_Cell As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & ControlChars.NewLine & " ", m_Css.tSmall))
            pdfArticle_row_Cell.Border = Rectangle.BOTTOM_BORDER
            toCheck_Article.AddCell(pdfArticle_row_Cell, New Point(0, 0))
            '----------
            'cell 0,1
            '----------
            Dim pdfQuantity_Cell As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & ControlChars.NewLine & " ", m_Css.tSmall))

            pdfQuantity_Cell.Border = Rectangle.BOTTOM_BORDER
            toCheck_Article.AddCell(pdfQuantity_Cell, New Point(0, 1))
            '----------
            'cell 0,2
            '----------
            Dim pdfDescription_Cell As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & ControlChars.NewLine & " ", m_Css.tSmall))
            pdfDescription_Cell.Border = Rectangle.BOTTOM_BORDER
            toCheck_Article.AddCell(pdfDescription_Cell, New Point(0, 2))
            '----------
            'cell 0,3
            '----------
            Dim pdfUnitPrice_Cell As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & ControlChars.NewLine & " ", m_Css.tSmall))
            pdfUnitPrice_Cell.Border = Rectangle.BOTTOM_BORDER
            toCheck_Article.AddCell(pdfUnitPrice_Cell, New Point(0, 3))
            '----------
            'cell 0,4
            '----------
            Dim pdfVat_Cell As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & ControlChars.NewLine & " ", m_Css.tSmall))
            pdfVat_Cell.Border = Rectangle.BOTTOM_BORDER
            toCheck_Article.AddCell(pdfVat_Cell, New Point(0, 4))
            '----------
            'cell 0,5
            '----------
            Dim pdfTotal_Cell As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & ControlChars.NewLine & " ", m_Css.tSmall))
            pdfTotal_Cell.Border = Rectangle.BOTTOM_BORDER
            toCheck_Article.AddCell(pdfTotal_Cell, New Point(0, 5))
            '---------------------------------------------------------------------------------------------------------------------
            whichDoc.Add(toCheck_Article)
            '----------------------------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------------------------
            'produce third table
            'we need to count the products 

            Dim countProducts As Integer = 0
            countProducts = m_myFactObject.out_Invoice.listOfProducts.Count
            ' One row per invoice line, the same count the grouping loop below ends with.
            Dim toCheck_Template As New Table(6, countProducts)
            toCheck_Template.Alignment = Element.ALIGN_MIDDLE
            toCheck_Template.AutoFillEmptyCells = False
            toCheck_Template.Border = Rectangle.NO_BORDER
            toCheck_Template.Widths = ToCompute_ArticleCellWidths_final
            '--------------------------------------------------------------------------------------------------------            
            Dim teller As Integer = 0

            ' myList records each product id whose group has already been written. Contains scans
            ' the list from the start, and the inner loop rescans every invoice line for each new
            ' id, so the work grows with the square of the line count.
            Dim myList As New List(Of Long)

            ' Invoice lines are grouped by product id, and the groups follow the order in which
            ' each id first appears. The outer loop takes each id once through myList, and the
            ' inner loop writes every line that has that id. Ids A, B, A give rows A, A, B. Each
            ' line lands in exactly one row, so teller ends at listOfProducts.Count, which is the
            ' row count given to the table.
            For Each currProd As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                If myList.Contains(currProd.prodDetails.id) Then
                    'do nothing.
                Else
                    myList.Add(currProd.prodDetails.id)
                    ' The inner loop walks the whole list again, including lines before currProd.
                    ' Those earlier lines cannot match: an earlier line with the same id would
                    ' already have put that id in myList, and this branch would not run.
                    For Each internProd As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                        If internProd.prodDetails.id = currProd.prodDetails.id Then

                            ' Gross line total with VAT included: quantity 3, netprice 10.00 and
                            ' outtax 21 give 3 × 10.00 × 1.21 = 36.30. This value is only printed;
                            ' the totals further down come from the invoice properties, not from
                            ' adding these up.
                            Dim myTotal As Double = internProd.quantity * internProd.netprice * (1 + (internProd.outtax / 100))

                            Dim productCode_Cell As Cell
                            ' Code, quantity, description, price, VAT and total go to columns 0 to
                            ' 5 of row teller, in the same order as the labels above.
                            productCode_Cell = New Cell(New Phrase(internProd.prodDetails.code, m_Css.tSmall))
                            productCode_Cell.Border = Rectangle.NO_BORDER
                            toCheck_Template.AddCell(productCode_Cell, New Point(teller, 0))

                            Dim productQuantity_Cell As Cell
                            ' CStr converts the quantity using the current culture and no fixed
                            ' number of decimals. The price and total columns differ: they go
                            ' through returnToCurrencyDbl.
                            productQuantity_Cell = New Cell(New Phrase(CStr(internProd.quantity), m_Css.tSmall))
                            productQuantity_Cell.Border = Rectangle.NO_BORDER
                            toCheck_Template.AddCell(productQuantity_Cell, New Point(teller, 1))

                            Dim productDesription_Cell As Cell
                            productDesription_Cell = New Cell(New Phrase(internProd.prodDetails.description, m_Css.tSmall))
                            productDesription_Cell.Border = Rectangle.NO_BORDER
                            toCheck_Template.AddCell(productDesription_Cell, New Point(teller, 2))

                            Dim productPrice_Cell As Cell
                            productPrice_Cell = New Cell(New Phrase(returnToCurrencyDbl(internProd.netprice, 2), m_Css.tSmall))
                            productPrice_Cell.Border = Rectangle.NO_BORDER
                            toCheck_Template.AddCell(productPrice_Cell, New Point(teller, 3))

                            Dim productVat_Cell As Cell
                            ' The VAT rate is printed as the bare outtax value, so a rate of 21
                            ' shows as 21 with no percent sign; the column label gives it meaning.
                            productVat_Cell = New Cell(New Phrase(CStr(internProd.outtax), m_Css.tSmall))
                            productVat_Cell.Border = Rectangle.NO_BORDER
                            toCheck_Template.AddCell(productVat_Cell, New Point(teller, 4))

                            Dim productTotal_Cell As Cell
                            ' myTotal passes the same second argument, 2, as the net price, so
                            ' both money columns of a line use one setting.
                            productTotal_Cell = New Cell(New Phrase(returnToCurrencyDbl(myTotal, 2), m_Css.tSmall))
                            productTotal_Cell.Border = Rectangle.NO_BORDER
                            toCheck_Template.AddCell(productTotal_Cell, New Point(teller, 5))

                            'next product
                            teller = teller + 1
                        Else
                        End If
                    Next
                End If
            Next
            ' The products table is added only after every line has been placed in it.
            whichDoc.Add(toCheck_Template)
            'horizontal line
            whichDoc.Add(pFix)
            'totals table
            Dim toCheck_Articles_Widths(3) As Single
            ' Column 0 gets 65 of the 100 width units for the payment notes, and the label and
            ' amount columns get 15 each. The last 5 units receive no cells and stay empty on the
            ' right.
            toCheck_Articles_Widths(0) = 65
            toCheck_Articles_Widths(1) = 15
            toCheck_Articles_Widths(2) = 15
            toCheck_Articles_Widths(3) = 5

            Dim ToCompute_ArticleWidths_final() As Single = toCheck_Articles_Widths
            ' The totals table has 4 columns and 8 rows. Rows 0 to 7 pair a label in column 1 with
            ' its amount in column 2: net, VAT, amount discount, percent discount, underline,
            ' total, prepaid and amount to pay. Column 0 carries four notes in rows 0 to 3.
            Dim totalTable As New Table(4, 8)
            totalTable.Alignment = Element.ALIGN_MIDDLE
            totalTable.AutoFillEmptyCells = False
            totalTable.Border = Rectangle.NO_BORDER
            totalTable.Widths = ToCompute_ArticleWidths_final
            '-----------------------------------------------------------------------------
            'cell 0,0
            Dim pleaseint_payBefore_cell As Cell
            ' The due date is joined with the same default conversion as the invoice date. It sits
            ' in row 0, level with the net total.
            pleaseint_payBefore_cell = New Cell(New Phrase(mMessages.translateEntry("<Please pay before>") & " : " & m_myFactObject.out_Invoice.exp_date, m_Css.tMediumBold))
            pleaseint_payBefore_cell.Border = Rectangle.NO_BORDER
            totalTable.AddCell(pleaseint_payBefore_cell, New Point(0, 0))

            '---------------------------------------------------------------------------------
            'cell 1,0, freeTax
            Dim freeTaxcell As Cell
            ' Without the tax-free flag, an empty cell still takes the slot so the payment terms
            ' keep their row.
            If m_myFactObject.out_Invoice.taxFree = True Then
                ' The tax-free wording is taken as stored in My.Settings.taxFreeText, without
                ' going through translateEntry like the other labels.
                freeTaxcell = New Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
            Else
                freeTaxcell = New Cell(New Phrase("", m_Css.tSmall))
            End If
            freeTaxcell.Border = Rectangle.NO_BORDER
            totalTable.AddCell(freeTaxcell, New Point(1, 0))
            '--------------------------------------------------------------------------------
            'Cell 2,0
            Dim payedCell As Cell
            ' The paid flag picks one of two texts for row 2 of the left column. That text is
            ' right-aligned like the amounts.
            If m_myFactObject.out_Invoice.payed = True Then
                payedCell = New Cell(New Phrase(mMessages.translateEntry("<Invoice already payed>"), m_Css.tMedium))
            Else
                payedCell = New Cell(New Phrase(mMessages.translateEntry("<Invoice to be payed>"), m_Css.tMedium))
            End If

            payedCell.Border = Rectangle.NO_BORDER
            payedCell.HorizontalAlignment = 2
            totalTable.AddCell(payedCell, New Point(2, 0))
            '----------------------------------------------------------------------------------
            'cell 3,0
            Dim paymentTermsCell As Cell
            ' paymenttype must be set because its Name is read. Unlike the tax-free and discount
            ' cells, this row is written without any condition.
            paymentTermsCell = New Cell(New Phrase(mMessages.translateEntry("<Payment terms>") & " : " & m_myFactObject.out_Invoice.paymenttype.Name, m_Css.tSmall))
            paymentTermsCell.Border = Rectangle.NO_BORDER
            totalTable.AddCell(paymentTermsCell, New Point(3, 0))
            'Cell 0,1
            Dim totalNetCell As Cell
            totalNetCell = New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            totalNetCell.Border = Rectangle.NO_BORDER
            ' The value 2 is Element.ALIGN_RIGHT, so labels and amounts sit right-aligned.
            totalNetCell.HorizontalAlignment = 2
            totalTable.AddCell(totalNetCell, New Point(0, 1))
            'cell 1,1
            Dim totalVatCell As Cell
            totalVatCell = New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            totalVatCell.Border = Rectangle.NO_BORDER
            totalVatCell.HorizontalAlignment = 2
            totalTable.AddCell(totalVatCell, New Point(1, 1))
            'cell 2,1
            Dim totalDiscountCell As Cell
            ' The discount label and amount rows appear only for a positive amount or percentage.
            ' Otherwise those slots stay blank, and the underline and total rows keep their fixed
            ' positions.
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                totalDiscountCell = New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                totalDiscountCell.Border = Rectangle.NO_BORDER
                totalDiscountCell.HorizontalAlignment = 2
                totalTable.AddCell(totalDiscountCell, New Point(2, 1))
            End If
            ' The percentage check is separate from the amount check, so an invoice can show both
            ' discount rows, either one, or neither. For example, an amount of 0 and a percentage
            ' of 5 leave row 2 blank and fill row 3.
            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                'cell3,1
                Dim percentDiscountCell As Cell
                percentDiscountCell = New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                percentDiscountCell.Border = Rectangle.NO_BORDER
                percentDiscountCell.HorizontalAlignment = 2
                totalTable.AddCell(percentDiscountCell, New Point(3, 1))
            End If
            'cell4,1
            Dim inderlineCell As Cell
            ' Underline cells in row 4 of both the label and the amount columns draw a rule above
            ' the grand total row. The two strings differ by one underscore.
            inderlineCell = New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            inderlineCell.Border = Rectangle.NO_BORDER
            inderlineCell.HorizontalAlignment = 2
            totalTable.AddCell(inderlineCell, New Point(4, 1))

            'cell 5,1
            Dim totalNetAndVatCell As Cell
            totalNetAndVatCell = New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            totalNetAndVatCell.Border = Rectangle.NO_BORDER
            totalNetAndVatCell.HorizontalAlignment = 2
            totalTable.AddCell(totalNetAndVatCell, New Point(5, 1))
            'Cell 0,2
            Dim totalNetNumberCell As Cell
            ' The net total, grand total, discount and prepaid amounts pass 4 to
            ' returnToCurrencyDbl, while the VAT total and the line prices pass 2.
            totalNetNumberCell = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            totalNetNumberCell.Border = Rectangle.NO_BORDER
            totalNetNumberCell.HorizontalAlignment = 2
            totalTable.AddCell(totalNetNumberCell, New Point(0, 2))
            'cell 1,2
            Dim totalVatNumberCell As Cell
            totalVatNumberCell = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            totalVatNumberCell.Border = Rectangle.NO_BORDER
            totalVatNumberCell.HorizontalAlignment = 2
            totalTable.AddCell(totalVatNumberCell, New Point(1, 2))
            'cell 2,2
            Dim totalDiscountAmountCell As Cell
            If m_myFactObject.out_Invoice.amount_discount > 0 Then
                ' The amount is known to be above zero here, and the " - " prefix makes it read as
                ' a deduction. It is followed by the formatted amount, a space and the currency
                ' symbol.
                totalDiscountAmountCell = New Cell(New Phrase(" - " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                totalDiscountAmountCell.Border = Rectangle.NO_BORDER
                totalDiscountAmountCell.HorizontalAlignment = 2
                totalTable.AddCell(totalDiscountAmountCell, New Point(2, 2))
            End If

            If m_myFactObject.out_Invoice.percent_discount > 0 Then
                'cell 3,2
                Dim totalDiscountPercentCell As Cell
                ' The percentage is joined with & and uses Visual Basic's default text conversion
                ' rather than returnToCurrencyDbl, so 5 prints as " - 5 %".
                totalDiscountPercentCell = New Cell(New Phrase(" - " & m_myFactObject.out_Invoice.percent_discount & " %", m_Css.tMediumBold))
                totalDiscountPercentCell.Border = Rectangle.NO_BORDER
                totalDiscountPercentCell.HorizontalAlignment = 2
                totalTable.AddCell(totalDiscountPercentCell, New Point(3, 2))
            End If
            'cell 4,2
            Dim inderlineCell1 As Cell
            inderlineCell1 = New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            inderlineCell1.Border = Rectangle.NO_BORDER
            inderlineCell1.HorizontalAlignment = 2
            totalTable.AddCell(inderlineCell1, New Point(4, 2))
            'cell 5,2
            Dim totalNetAndVatNumberCell As Cell
            ' The grand total is read from InvoiceTotalAll. Nothing in this method adds up the
            ' line totals, the VAT or the discounts.
            totalNetAndVatNumberCell = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            totalNetAndVatNumberCell.Border = Rectangle.NO_BORDER
            totalNetAndVatNumberCell.HorizontalAlignment = 2
            totalTable.AddCell(totalNetAndVatNumberCell, New Point(5, 2))
            '------------------------------------------------------------------------------------------------------------------------------------
            ''--------------------------------------------------------------
            'In case of prepaid amount, show the prepaid and amount to pay
            If m_myFactObject.out_Invoice.prepaid = True AndAlso m_myFactObject.out_Invoice.prepaid_amount > 0 Then
                'cell 6,1
                Dim prepaidCell As Cell

                ' This block runs only when the invoice is flagged prepaid and the prepaid amount
                ' is above zero. Otherwise rows 6 and 7 of the totals table stay blank.
                prepaidCell = New Cell(New Phrase(mMessages.translateEntry("<Prepaid>") & " : ", m_Css.tMediumBold))
                prepaidCell.Border = Rectangle.NO_BORDER
                prepaidCell.HorizontalAlignment = 2
                totalTable.AddCell(prepaidCell, New Point(6, 1))

                'cell 7,1
                Dim totalToPayCell As Cell
                totalToPayCell = New Cell(New Phrase(mMessages.translateEntry("<To pay>") & " : ", m_Css.tMediumBold))
                totalToPayCell.Border = Rectangle.NO_BORDER
                totalToPayCell.HorizontalAlignment = 2
                totalTable.AddCell(totalToPayCell, New Point(7, 1))

                'cell 6,2
                Dim prepaidAmountCell As Cell
                prepaidAmountCell = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.prepaid_amount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                prepaidAmountCell.Border = Rectangle.NO_BORDER
                prepaidAmountCell.HorizontalAlignment = 2
                totalTable.AddCell(prepaidAmountCell, New Point(6, 2))

                'cell 7,2
                Dim totalToPayAmountCell As Cell
                ' The amount to pay is read from InvoiceTotalToPay; it is not worked out here as
                ' the total minus the prepaid amount.
                totalToPayAmountCell = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalToPay, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                totalToPayAmountCell.Border = Rectangle.NO_BORDER
                totalToPayAmountCell.HorizontalAlignment = 2
                totalTable.AddCell(totalToPayAmountCell, New Point(7, 2))
            End If
            '---------------------------------------------------------------
            whichDoc.Add(totalTable)
            '------------------------------------------------------------------------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------------------
            If m_myFactObject.out_Invoice.useRemark = True Then
                ' The remark is printed only when useRemark is set, with its title and text
                ' centred between two pFix lines.
                Dim remarkParagraph As New Paragraph
                ' The title uses tMediumBold and the remark text uses tMedium, each in its own
                ' centred paragraph.
                remarkParagraph.Alignment = Element.ALIGN_CENTER
                Dim remarktitle As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                remarkParagraph.Add(remarktitle)

                Dim remarkParagraph1 As New Paragraph
                remarkParagraph1.Alignment = Element.ALIGN_CENTER
                Dim remarktitle1 As New Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                remarkParagraph1.Add(remarktitle1)

                ' The remark block is written in this order: rule, title, text, rule.
                whichDoc.Add(pFix)
                whichDoc.Add(remarkParagraph)
                whichDoc.Add(remarkParagraph1)
                whichDoc.Add(pFix)
            Else
            End If
            '------------------------------------------------------------------------------------------------------------------------------------
        Catch dfe As DocumentException
            ' Each Catch first logs the exception, with a translated context label, through the
            ' err object of the main form. It then shows only the exception message in a modal
            ' box, which blocks this method until the user closes it.
            My.Forms.Main.err.appendError(dfe, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dfe.Message)
        Catch ioe As IOException
            ' The I/O case follows the same pattern with its own label, so the log tells the two
            ' kinds of failure apart.
            My.Forms.Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try
        ' This runs after the Try block. So when a document or I/O exception was caught and shown,
        ' the document is still closed and returned, possibly with only part of its content. Any
        ' other exception type is not caught and skips this step and the Close.
        If m_myFactObject.printDuplex Then
            ' NewPage is called only for duplex output, after the last content and just before
            ' Close. Single-sided output goes straight to Close.
            whichDoc.NewPage()
        End If
        whichDoc.Close()
        ' Returns the same Document object the caller passed in, now closed.
        Return whichDoc
    End Function
#End Region
End Class
