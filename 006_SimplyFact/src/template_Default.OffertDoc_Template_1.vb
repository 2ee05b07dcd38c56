' Builds the PDF for one offer on an iTextSharp document that has not been opened yet, and returns
' that same document closed. Content is added in a fixed order: logo and company heading, a
' company details table, an offer header table, an article header, one row per offer product, a
' totals footer and, when enabled, a remark block. Data comes from the shared m_myFactObject,
' labels go through mMessages.translateEntry, and fonts come from m_Css. Margins are set and Open
' is called here, so a caller must not open the document first.
Imports ZensaTo
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Partial Public Class template_Default


#Region " generate Offert Template "
    ''' <summary>
    ''' Cells are placed with iTextSharp's older Table class, where AddCell with a Point puts the
    ''' cell at row X, column Y. So the first number of every Point below is the row and the second
    ''' is the column, and each Table is built as (columns, rows).
    ''' </summary>
    Private Function generateOffertDoc_Template_1(ByVal whichDoc As Document) As Document
        Try
            ' This is the folder of the running assembly, not the working directory, so logo.bmp
            ' must sit next to the executable.
            Dim imagename As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' This rebuilds the assembly folder with a trailing backslash. For example,
            ' "C:\Apps\Fact" splits into three parts and becomes "C:\Apps\Fact\". A path of fewer
            ' than three parts, such as "C:\Apps", is used as it is, with a trailing backslash added
            ' when missing.
            Dim inputStringArr() As String = imagename.Split("\"c, "/"c)
            Dim absolutPath As String = ""
            ' Splitting on both separators also turns forward slashes into backslashes. For
            ' example, "C:/Apps/Fact" is rebuilt as "C:\Apps\Fact\".
            If inputStringArr.Length > 2 Then
                For i As Integer = 0 To inputStringArr.GetUpperBound(0)
                    absolutPath = absolutPath + inputStringArr(i) + "\"
                Next
            Else
                absolutPath = imagename
                If Not absolutPath.EndsWith("\") Then
                    absolutPath = absolutPath + "\"
                End If
            End If
            ' ScaleAbsolute forces the logo to 100 by 50 points whatever its real proportions are,
            ' so a logo with a different aspect ratio is stretched.
            Dim logo As Image = Image.GetInstance(absolutPath + "logo.bmp")        'instantiates an image object
            logo.ScaleAbsolute(100, 50)    'set the size of the image
            ' The offsets 15 and -15 move the image 15 points to the right and 15 points down from
            ' where the chunk would normally sit.
            Dim logoChunk As New Chunk(logo, 15, -15)
            Dim logoPara As Paragraph = New Paragraph()

            Dim companyPara As Paragraph = New Paragraph()
            Dim adressPara As Paragraph = New Paragraph()
            Dim companyChunk As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            logoPara.Add(logoChunk)
            companyPara.Add(companyChunk)
            companyPara.Alignment = Element.ALIGN_CENTER
            ' Margins are left 20, right 20, top 40 and bottom 120 points. They are set before
            ' Open so the first page already uses them, and the wide bottom margin keeps body
            ' content off the foot of each page.
            whichDoc.SetMargins(20, 20, 40, 120)
            whichDoc.Open()
            whichDoc.Add(logoPara)
            whichDoc.Add(companyPara)

            ' algemene info van de company
            Dim compInfo As New iTextSharp.text.Table(4, 4)
            ' Four columns by four rows. Column 0 holds the company name and address, column 1
            ' holds VAT, telephone and fax, column 2 holds bank name, account, BIC and IBAN, and
            ' column 3 holds web and e-mail. Slots with nothing to show get an empty phrase
            ' instead of being left out.
            compInfo.AutoFillEmptyCells = False
            compInfo.Border = 0
            compInfo.Alignment = Element.ALIGN_RIGHT
            ' eerste lijn

            Dim compInfoCompName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            compInfoCompName.Border = 0
            compInfo.AddCell(compInfoCompName, New Point(0, 0))

            Dim compInfoStreet As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            compInfoStreet.Border = 0
            compInfo.AddCell(compInfoStreet, New Point(1, 0))

            Dim compInfoCityZip As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            compInfoCityZip.Border = 0
            compInfo.AddCell(compInfoCityZip, New Point(2, 0))

            Dim compInfoCountry As New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            compInfoCountry.Border = 0
            compInfo.AddCell(compInfoCountry, New Point(3, 0))

            ' 2de lijn

            Dim compInfoVat As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.VatNr, m_Css.tSmall))
            compInfoVat.Border = 0
            compInfo.AddCell(compInfoVat, New Point(0, 1))

            ' This placeholder fills row 1 of column 1, under the VAT line, so that column keeps
            ' its four-row shape.
            Dim compInfo6 As New Cell(New Phrase("", m_Css.tSmall))
            compInfo6.Border = 0
            compInfo.AddCell(compInfo6, New Point(1, 1))

            Dim compInfoTel As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            compInfoTel.Border = 0
            compInfo.AddCell(compInfoTel, New Point(2, 1))

            Dim compInfoFax As New Cell(New Phrase(mMessages.translateEntry("<Fax>") & " : " & m_myFactObject.faxNr, m_Css.tSmall))
            compInfoFax.Border = 0
            compInfo.AddCell(compInfoFax, New Point(3, 1))

            ' 3de lijn

            Dim compInfoBank As New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            compInfoBank.Border = 0
            compInfo.AddCell(compInfoBank, New Point(0, 2))

            Dim compInfoAccount As New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            compInfoAccount.Border = 0
            compInfo.AddCell(compInfoAccount, New Point(1, 2))

            Dim compInfoBic As New Cell(New Phrase(mMessages.translateEntry("<BIC>") & " : " & m_myFactObject.bankBank.bic, m_Css.tSmall))
            compInfoBic.Border = 0
            compInfo.AddCell(compInfoBic, New Point(2, 2))

            Dim compInfoIban As New Cell(New Phrase(mMessages.translateEntry("<Iban>") & " : " & m_myFactObject.bankIban, m_Css.tSmall))
            compInfoIban.Border = 0
            compInfo.AddCell(compInfoIban, New Point(3, 2))

            ' 4de lijn

            Dim compInfoWeb As New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            compInfoWeb.Border = 0
            compInfo.AddCell(compInfoWeb, New Point(0, 3))

            Dim compInfoEmail As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            compInfoEmail.Border = 0
            compInfo.AddCell(compInfoEmail, New Point(1, 3))

            Dim compInfo2 As New Cell(New Phrase("", m_Css.tSmall))
            compInfo2.Border = 0
            compInfo.AddCell(compInfo2, New Point(2, 3))

            Dim compInfo3 As New Cell(New Phrase("", m_Css.tSmall))
            compInfo3.Border = 0
            compInfo.AddCell(compInfo3, New Point(3, 3))

            whichDoc.Add(compInfo)

            ' Algemene Info offert
            Dim offertInfo As New iTextSharp.text.Table(3, 4)
            ' Three columns by four rows. Column 0 stacks offer date, customer id, customer VAT
            ' and offer number, and column 2 stacks customer name, street, zip with city, and
            ' country. Column 1 gets no cells at all, and because AutoFillEmptyCells is off it
            ' stays an empty gap between the two blocks.
            offertInfo.Alignment = Element.ALIGN_RIGHT
            offertInfo.AutoFillEmptyCells = False
            offertInfo.Border = 0

            Dim oInfoDatum As New Cell(New Phrase(mMessages.translateEntry("<Offert date>") & " : " & m_myFactObject.offert.offert_date, m_Css.tMediumBold))
            oInfoDatum.Border = 0
            offertInfo.AddCell(oInfoDatum, New Point(0, 0))

            Dim oInfoCust As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.offert.completeCustomer.id, m_Css.tMediumBold))
            oInfoCust.Border = 0
            offertInfo.AddCell(oInfoCust, New Point(1, 0))

            Dim oInfoVat As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.offert.completeCustomer.vat, m_Css.tMediumBold))
            oInfoVat.Border = 0
            offertInfo.AddCell(oInfoVat, New Point(2, 0))

            ' The offer number uses the larger bold font so it stands out from the other header
            ' values.
            Dim oInfoNr As New Cell(New Phrase(mMessages.translateEntry("<Offert nr>") & " : " & m_myFactObject.offert.id, m_Css.tBigBold))
            oInfoNr.Border = 0
            offertInfo.AddCell(oInfoNr, New Point(3, 0))

            Dim oInfoName As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.name, m_Css.tMediumBold))
            oInfoName.Border = 0
            offertInfo.AddCell(oInfoName, New Point(0, 2))


            Dim oInfoStreet As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressStreet, m_Css.tMedium))
            oInfoStreet.Border = 0
            offertInfo.AddCell(oInfoStreet, New Point(1, 2))

            Dim oInfoCityZip As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressZip & " " & m_myFactObject.offert.completeCustomer.adressCity, m_Css.tMedium))
            oInfoCityZip.Border = 0
            offertInfo.AddCell(oInfoCityZip, New Point(2, 2))

            Dim oInfoCountry As New Cell(New Phrase(m_myFactObject.offert.completeCustomer.adressCountry.name, m_Css.tMedium))
            oInfoCountry.Border = 0
            offertInfo.AddCell(oInfoCountry, New Point(3, 2))

            whichDoc.Add(offertInfo)

            ' offert lijnen
            Dim articlePara1 As New Paragraph("  __________________________________________________", m_Css.tLineBold)
            articlePara1.Alignment = Element.ALIGN_RIGHT
            ' This separator paragraph is added after the product rows and, when a remark is
            ' printed, both above and below it. The same instance is added several times.
            Dim articlePara As New Paragraph("_____________________________________", m_Css.tLineFix)
            articlePara.Alignment = Element.ALIGN_CENTER

            'Table header

            Dim articleTable As New iTextSharp.text.Table(6, 1)
            ' The header is a single row of six cells. Border 1 is the top border on the table,
            ' and Border 2 on each cell is the bottom border, so the labels sit between two rules.
            articleTable.Alignment = Element.ALIGN_RIGHT
            articleTable.AutoFillEmptyCells = False
            articleTable.Border = 1

            ' These relative widths add up to 100, and the description column gets 45 of them. The
            ' same array is assigned to the product table below, so the header and the product
            ' rows line up; changing a value here moves both.
            Dim columnWidths() As Single = New Single() {10, 10, 45, 15, 10, 10}


            articleTable.Widths = columnWidths

            ' The trailing newline and space make every header label two lines tall, which leaves
            ' space above the bottom rule.
            Dim articleArtcl As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articleArtcl.Border = 2
            articleTable.AddCell(articleArtcl, New Point(0, 0))

            Dim articleNr As New Cell(New Phrase(mMessages.translateEntry("<#>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articleNr.Border = 2
            articleTable.AddCell(articleNr, New Point(0, 1))

            Dim articleDescript As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articleDescript.Border = 2
            articleTable.AddCell(articleDescript, New Point(0, 2))

            Dim articlePrice As New Cell(New Phrase(mMessages.translateEntry("<Price>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articlePrice.Border = 2
            articleTable.AddCell(articlePrice, New Point(0, 3))

            Dim articleTax As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articleTax.Border = 2
            articleTable.AddCell(articleTax, New Point(0, 4))

            Dim articleTotal As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articleTotal.Border = 2
            articleTable.AddCell(articleTotal, New Point(0, 5))

            whichDoc.Add(articleTable)

            Dim amountOfProds As Integer = 0

            ' The product table is sized to exactly this many rows, and the loop fills one row per
            ' product.
            amountOfProds = m_myFactObject.offert.listOfOffertProducts.Count

            ' Product rows go in their own borderless table rather than in the header table, so
            ' the ruled header is drawn once and the rows below it have no lines.
            Dim articleTableLijnen As New iTextSharp.text.Table(6, amountOfProds)
            articleTableLijnen.Alignment = Element.ALIGN_RIGHT
            articleTableLijnen.AutoFillEmptyCells = False
            articleTableLijnen.Border = 0
            articleTableLijnen.Widths = columnWidths
            ' hier lus
            Dim locations As Integer = 0
            For Each oLine As cProduct_Offert In m_myFactObject.offert.listOfOffertProducts

                ' The line total includes tax. For example, quantity 3, net price 20 and outtax 21
                ' give 3 × 20 × 1.21 = 72.6.
                Dim totalTaxLine As Double = oLine.quantity * oLine.netprice * (1 + oLine.outtax / 100)
                Dim articleTableLine As New Cell(New Phrase(oLine.prodDetails.code, m_Css.tSmall))
                articleTableLine.Border = 0
                articleTableLijnen.AddCell(articleTableLine, New Point(locations, 0))

                Dim articleTableQuantity As New Cell(New Phrase(CStr(oLine.quantity), m_Css.tSmall))
                articleTableQuantity.Border = 0
                articleTableLijnen.AddCell(articleTableQuantity, New Point(locations, 1))

                Dim articleTableDescription As New Cell(New Phrase(oLine.prodDetails.description, m_Css.tSmall))
                articleTableDescription.Border = 0
                articleTableLijnen.AddCell(articleTableDescription, New Point(locations, 2))

                ' The unit price is passed through returnToCurrencyDbl with 2, while the quantity
                ' and tax rate are shown with plain CStr. A rate of 21 therefore prints as "21"
                ' with no percent sign.
                Dim articleTableUnit As New Cell(New Phrase(Me.returnToCurrencyDbl(oLine.netprice, 2), m_Css.tSmall))
                articleTableUnit.Border = 0
                articleTableLijnen.AddCell(articleTableUnit, New Point(locations, 3))

                Dim articleTableTax As New Cell(New Phrase(CStr(oLine.outtax), m_Css.tSmall))
                articleTableTax.Border = 0
                articleTableLijnen.AddCell(articleTableTax, New Point(locations, 4))

                Dim articleTableTotalAll As New Cell(New Phrase(Me.returnToCurrencyDbl(totalTaxLine, 2), m_Css.tSmall))
                articleTableTotalAll.Border = 0
                articleTableLijnen.AddCell(articleTableTotalAll, New Point(locations, 5))

                locations += 1
            Next
            whichDoc.Add(articleTableLijnen)
            ' The separator closes the product list before the totals.
            whichDoc.Add(articlePara)

            ' footer table

            Dim footerWidths() As Single = New Single() {65, 15, 15, 5}

            ' Four columns by six rows. Row 0 has the validity date in column 0. Column 1 holds
            ' the labels and column 2 the values, in row order: net, VAT, discount amount,
            ' discount percent, a rule, and total. Column 3 is a narrow spacer that gets no cells.
            Dim footerTable As New iTextSharp.text.Table(4, 6)
            footerTable.Alignment = Element.ALIGN_RIGHT
            footerTable.AutoFillEmptyCells = False
            footerTable.Border = 0
            footerTable.Widths = footerWidths


            ' Column 0 gets cells only in rows 0 to 3, with empty phrases below the date, so the
            ' wide first column stays blank beside the lower totals.
            Dim footerCell1 As New Cell(New Phrase(mMessages.translateEntry("<Offert valid until>") & " : " & m_myFactObject.offert.exp_date, m_Css.tMediumBold))
            footerCell1.Border = 0
            footerTable.AddCell(footerCell1, New Point(0, 0))

            Dim footerCell5 As New Cell(New Phrase("", m_Css.tSmall))
            footerCell5.Border = 0
            footerTable.AddCell(footerCell5, New Point(1, 0))

            Dim footerCell6 As New Cell(New Phrase("", m_Css.tMediumBold))
            footerCell6.Border = 0
            ' HorizontalAlignment 2 is the value of Element.ALIGN_RIGHT, so labels and amounts are
            ' right-aligned against each other.
            footerCell6.HorizontalAlignment = 2
            footerTable.AddCell(footerCell6, New Point(2, 0))

            Dim footerCell9 As New Cell(New Phrase("", m_Css.tSmall))
            footerCell9.Border = 0
            footerTable.AddCell(footerCell9, New Point(3, 0))

            Dim footerCell2 As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            footerCell2.Border = 0
            footerCell2.HorizontalAlignment = 2
            footerTable.AddCell(footerCell2, New Point(0, 1))

            Dim footerCell4 As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            footerCell4.Border = 0
            footerCell4.HorizontalAlignment = 2
            footerTable.AddCell(footerCell4, New Point(1, 1))



            ' The discount rows are added only for positive values. At zero or below, both the
            ' label and the value slot are left out, and with AutoFillEmptyCells off those rows
            ' show blank instead of a zero discount.
            If m_myFactObject.offert.amount_discount > 0 Then
                Dim footerCell7 As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                footerCell7.Border = 0
                footerCell7.HorizontalAlignment = 2
                footerTable.AddCell(footerCell7, New Point(2, 1))
            End If

            If m_myFactObject.offert.percent_discount > 0 Then
                Dim footerCell10 As New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                footerCell10.Border = 0
                footerCell10.HorizontalAlignment = 2
                footerTable.AddCell(footerCell10, New Point(3, 1))
            End If

            ' The underscores in row 4 draw a rule under the discount rows and above the Total
            ' row, one under the label and one under the value.
            Dim footerCell11 As New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            footerCell11.Border = 0
            footerCell11.HorizontalAlignment = 2
            footerTable.AddCell(footerCell11, New Point(4, 1))

            Dim footerCell8 As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            footerCell8.Border = 0
            footerCell8.HorizontalAlignment = 2
            footerTable.AddCell(footerCell8, New Point(5, 1))

            ' Net and grand total are formatted with 4 as the second argument and VAT with 2. Each
            ' amount is followed by a space and the currency symbol from m_myFactObject.
            Dim footerCell3 As New Cell(New Phrase(Me.returnToCurrencyDbl(m_myFactObject.offert.offertTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            footerCell3.Border = 0
            footerCell3.HorizontalAlignment = 2
            footerTable.AddCell(footerCell3, New Point(0, 2))

            Dim footerCell13 As New Cell(New Phrase(Me.returnToCurrencyDbl(m_myFactObject.offert.offertTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            footerCell13.Border = 0
            footerCell13.HorizontalAlignment = 2
            footerTable.AddCell(footerCell13, New Point(1, 2))

            If m_myFactObject.offert.amount_discount > 0 Then
                ' A discount amount is shown as a subtraction. For example, amount_discount 50
                ' prints " - " followed by 50 as formatted by returnToCurrencyDbl with 4, then the
                ' symbol.
                Dim footerCell14 As New Cell(New Phrase(" - " & Me.returnToCurrencyDbl(m_myFactObject.offert.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                footerCell14.Border = 0
                footerCell14.HorizontalAlignment = 2
                footerTable.AddCell(footerCell14, New Point(2, 2))
            End If

            If m_myFactObject.offert.percent_discount > 0 Then
                ' The percentage is concatenated without formatting. For example, 5 prints " - 5
                ' %".
                Dim footerCell17 As New Cell(New Phrase(" - " & m_myFactObject.offert.percent_discount & " %", m_Css.tMediumBold))
                footerCell17.Border = 0
                footerCell17.HorizontalAlignment = 2
                footerTable.AddCell(footerCell17, New Point(3, 2))
            End If

            Dim footerCell18 As New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            footerCell18.Border = 0
            footerCell18.HorizontalAlignment = 2
            footerTable.AddCell(footerCell18, New Point(4, 2))


            ' The grand total is printed as stored in offertTotalAll. It is not recomputed here
            ' from the product rows or the discounts, so those figures must already agree.
            Dim footerCell15 As New Cell(New Phrase(Me.returnToCurrencyDbl(m_myFactObject.offert.offertTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            footerCell15.Border = 0
            footerCell15.HorizontalAlignment = 2
            footerTable.AddCell(footerCell15, New Point(5, 2))


            whichDoc.Add(footerTable)

            ' When the flag is set, the translated heading and the remark text are centred and
            ' framed by the separator line above and below.
            If m_myFactObject.offert.useRemark = True Then
                Dim descriptionPara As Paragraph = New Paragraph()
                descriptionPara.Alignment = Element.ALIGN_CENTER
                Dim descriptionChunk As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                descriptionPara.Add(descriptionChunk)
                Dim descriptionData As Paragraph = New Paragraph()
                descriptionData.Alignment = Element.ALIGN_CENTER
                Dim descriptionDataChunk As New Chunk(m_myFactObject.offert.remark, m_Css.tMedium)
                descriptionData.Add(descriptionDataChunk)

                whichDoc.Add(articlePara)
                whichDoc.Add(descriptionPara)
                whichDoc.Add(descriptionData)
                whichDoc.Add(articlePara)
            End If

        Catch dfe As iTextSharp.text.DocumentException
            ' Only document and I/O errors are caught here. After one is reported, execution still
            ' reaches Close below, so the document keeps whatever was added before the error. Any
            ' other exception closes the document and is then passed on to the caller.
            Main.err.appendError(dfe, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dfe.Message)
        Catch ioe As System.IO.IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        Catch ex As Exception
            whichDoc.Close()
            Throw
        End Try
        ' This is reached after normal completion and after a caught document or I/O exception.
        ' When duplex printing is set, NewPage is requested before the document is closed.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If
        whichDoc.Close()
        ' The returned document is already closed, so a caller cannot add further content to it.
        Return whichDoc
    End Function
#End Region

End Class
