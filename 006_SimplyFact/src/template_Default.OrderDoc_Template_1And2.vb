Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class template_Default
    ''' <summary>
    ''' The order in the layout of offer Template_1.
    ''' </summary>
    Private Function generateOrderDoc_Template_1(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document
        Try
            Dim imagename As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' This rebuilds the assembly folder with a trailing backslash. For example,
            ' "C:\Apps\Fact" splits into three parts and becomes "C:\Apps\Fact\". A path of fewer
            ' than three parts, such as "C:\Apps", is used as it is, with a trailing backslash added
            ' when missing.
            Dim inputStringArr() As String = imagename.Split("\"c, "/"c)
            Dim absolutPath As String = ""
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
            ' The logo is read from logo.bmp in the folder found above.
            Dim logo As Image = Image.GetInstance(absolutPath + "logo.bmp")        'instantiates an image object
            ' ScaleAbsolute sets exactly 100 by 50 points without keeping the aspect ratio, so a
            ' logo of any other ratio is stretched.
            logo.ScaleAbsolute(100, 50)    'set the size of the image
            ' The logo is drawn 15 points right of and 15 points below the text baseline.
            Dim logoChunk As New Chunk(logo, 15, -15)
            Dim logoPara As Paragraph = New Paragraph()

            Dim companyPara As Paragraph = New Paragraph()
            Dim adressPara As Paragraph = New Paragraph()
            Dim companyChunk As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            logoPara.Add(logoChunk)
            companyPara.Add(companyChunk)
            companyPara.Alignment = Element.ALIGN_CENTER
            ' SetMargins takes left, right, top, bottom and must come before Open to apply to the
            ' first page. The 120 point bottom margin keeps the lower part of each page free.
            whichDoc.SetMargins(20, 20, 40, 120)
            whichDoc.Open()
            whichDoc.Add(logoPara)
            whichDoc.Add(companyPara)

            ' algemene info van de company
            Dim compInfo As New iTextSharp.text.Table(4, 4)
            ' With AutoFillEmptyCells off, positions that get no cell stay blank.
            compInfo.AutoFillEmptyCells = False
            compInfo.Border = 0
            compInfo.Alignment = Element.ALIGN_RIGHT
            ' eerste lijn

            Dim compInfoCompName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            compInfoCompName.Border = 0
            ' Point is (row, column), so each "lijn" block fills one column from top to bottom.
            ' Column 0 holds name, street, zip and city, and country. Column 1 holds VAT, a blank,
            ' phone and fax, and so on.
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

            ' Algemene Info order
            Dim orderInfo As New iTextSharp.text.Table(3, 4)
            orderInfo.Alignment = Element.ALIGN_RIGHT
            orderInfo.AutoFillEmptyCells = False
            orderInfo.Border = 0

            ' Column 0 holds the order date, customer id, customer VAT and order number. Column
            ' 2 holds the customer name and address. Column 1 gets no cells.
            Dim oInfoDatum As New Cell(New Phrase(mMessages.translateEntry("<Order date>") & " : " & m_myFactObject.order.order_date, m_Css.tMediumBold))
            oInfoDatum.Border = 0
            orderInfo.AddCell(oInfoDatum, New Point(0, 0))

            Dim oInfoCust As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.order.completeCustomer.id, m_Css.tMediumBold))
            oInfoCust.Border = 0
            orderInfo.AddCell(oInfoCust, New Point(1, 0))

            Dim oInfoVat As New Cell(New Phrase(mMessages.translateEntry("<Vat>") & " : " & m_myFactObject.order.completeCustomer.vat, m_Css.tMediumBold))
            oInfoVat.Border = 0
            orderInfo.AddCell(oInfoVat, New Point(2, 0))

            Dim oInfoNr As New Cell(New Phrase(mMessages.translateEntry("<Order nr>") & " : " & m_myFactObject.order.id, m_Css.tBigBold))
            oInfoNr.Border = 0
            orderInfo.AddCell(oInfoNr, New Point(3, 0))

            Dim oInfoName As New Cell(New Phrase(m_myFactObject.order.completeCustomer.name, m_Css.tMediumBold))
            oInfoName.Border = 0
            orderInfo.AddCell(oInfoName, New Point(0, 2))


            Dim oInfoStreet As New Cell(New Phrase(m_myFactObject.order.completeCustomer.adressStreet, m_Css.tMedium))
            oInfoStreet.Border = 0
            orderInfo.AddCell(oInfoStreet, New Point(1, 2))

            Dim oInfoCityZip As New Cell(New Phrase(m_myFactObject.order.completeCustomer.adressZip & " " & m_myFactObject.order.completeCustomer.adressCity, m_Css.tMedium))
            oInfoCityZip.Border = 0
            orderInfo.AddCell(oInfoCityZip, New Point(2, 2))

            Dim oInfoCountry As New Cell(New Phrase(m_myFactObject.order.completeCustomer.adressCountry.name, m_Css.tMedium))
            oInfoCountry.Border = 0
            orderInfo.AddCell(oInfoCountry, New Point(3, 2))

            whichDoc.Add(orderInfo)

            ' order lijnen
            Dim articlePara1 As New Paragraph("  __________________________________________________", m_Css.tLineBold)
            articlePara1.Alignment = Element.ALIGN_RIGHT
            Dim articlePara As New Paragraph("_____________________________________", m_Css.tLineFix)
            articlePara.Alignment = Element.ALIGN_CENTER

            'Table header

            Dim articleTable As New iTextSharp.text.Table(6, 1)
            articleTable.Alignment = Element.ALIGN_RIGHT
            articleTable.AutoFillEmptyCells = False
            ' Border 1 is the top edge and the header cells' Border 2 is the bottom edge, so the
            ' header row gets a line above and below.
            articleTable.Border = 1

            ' These relative widths are shared by the header table and the line table. The two are
            ' separate tables, so both need the same six widths for their columns to line up.
            Dim columnWidths() As Single = New Single() {10, 10, 45, 15, 10, 10}


            articleTable.Widths = columnWidths

            ' The trailing new line and space make every header cell two lines high.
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

            amountOfProds = m_myFactObject.order.listOfOrderProducts.Count

            ' The table gets one row per product, sized from the list count. locations is the row
            ' index, and each product fills columns 0 to 5 in the same order as the header.
            Dim articleTableLijnen As New iTextSharp.text.Table(6, amountOfProds)
            articleTableLijnen.Alignment = Element.ALIGN_RIGHT
            articleTableLijnen.AutoFillEmptyCells = False
            articleTableLijnen.Border = 0
            articleTableLijnen.Widths = columnWidths
            ' hier lus
            Dim locations As Integer = 0
            For Each oLine As cProduct_Order In m_myFactObject.order.listOfOrderProducts

                ' This is the line total including VAT, with outtax as a percentage. For example,
                ' 3 × 20.00 at 21 gives 60 × 1.21 = 72.60. It is only printed and never summed;
                ' the footer shows orderTotalNet, orderTotalVat and orderTotalAll as stored on
                ' the order.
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
            ' articlePara is the centered rule under the item lines. The same paragraph is added
            ' again above and below the remark.
            whichDoc.Add(articlePara)

            ' footer table

            Dim footerWidths() As Single = New Single() {65, 15, 15, 5}

            Dim footerTable As New iTextSharp.text.Table(4, 6)
            footerTable.Alignment = Element.ALIGN_RIGHT
            footerTable.AutoFillEmptyCells = False
            footerTable.Border = 0
            footerTable.Widths = footerWidths


            Dim footerCell1 As New Cell(New Phrase(mMessages.translateEntry("<Expected date>") & " : " & m_myFactObject.order.exp_date, m_Css.tMediumBold))
            footerCell1.Border = 0
            footerTable.AddCell(footerCell1, New Point(0, 0))

            Dim footerCell5 As New Cell(New Phrase("", m_Css.tSmall))
            footerCell5.Border = 0
            footerTable.AddCell(footerCell5, New Point(1, 0))

            Dim footerCell6 As New Cell(New Phrase("", m_Css.tMediumBold))
            footerCell6.Border = 0
            ' Alignment 2 is Element.ALIGN_RIGHT.
            footerCell6.HorizontalAlignment = 2
            footerTable.AddCell(footerCell6, New Point(2, 0))

            Dim footerCell9 As New Cell(New Phrase("", m_Css.tSmall))
            footerCell9.Border = 0
            footerTable.AddCell(footerCell9, New Point(3, 0))

            ' Footer labels sit in column 1 and values in column 2, one row each: net, VAT, amount
            ' discount, percent discount, rule and grand total. The fourth, 5 percent column gets
            ' no cells.
            Dim footerCell2 As New Cell(New Phrase(mMessages.translateEntry("<Total net>") & " : ", m_Css.tMediumBold))
            footerCell2.Border = 0
            footerCell2.HorizontalAlignment = 2
            footerTable.AddCell(footerCell2, New Point(0, 1))

            Dim footerCell4 As New Cell(New Phrase(mMessages.translateEntry("<Total vat>") & " : ", m_Css.tMediumBold))
            footerCell4.Border = 0
            footerCell4.HorizontalAlignment = 2
            footerTable.AddCell(footerCell4, New Point(1, 1))



            ' The discount label is added only when its value is above zero, and the matching
            ' value cell below uses the same test, so change both together. Without a discount the
            ' row stays blank because AutoFillEmptyCells is off.
            If m_myFactObject.order.amount_discount > 0 Then
                Dim footerCell7 As New Cell(New Phrase(mMessages.translateEntry("<Discount>") & " : ", m_Css.tMediumBold))
                footerCell7.Border = 0
                footerCell7.HorizontalAlignment = 2
                footerTable.AddCell(footerCell7, New Point(2, 1))
            End If

            If m_myFactObject.order.percent_discount > 0 Then
                Dim footerCell10 As New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                footerCell10.Border = 0
                footerCell10.HorizontalAlignment = 2
                footerTable.AddCell(footerCell10, New Point(3, 1))
            End If

            Dim footerCell11 As New Cell(New Phrase("__________", m_Css.tLineFixSmall))
            footerCell11.Border = 0
            footerCell11.HorizontalAlignment = 2
            footerTable.AddCell(footerCell11, New Point(4, 1))

            Dim footerCell8 As New Cell(New Phrase(mMessages.translateEntry("<Total>") & " : ", m_Css.tMediumBold))
            footerCell8.Border = 0
            footerCell8.HorizontalAlignment = 2
            footerTable.AddCell(footerCell8, New Point(5, 1))

            Dim footerCell3 As New Cell(New Phrase(Me.returnToCurrencyDbl(m_myFactObject.order.orderTotalNet, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            footerCell3.Border = 0
            footerCell3.HorizontalAlignment = 2
            footerTable.AddCell(footerCell3, New Point(0, 2))

            Dim footerCell13 As New Cell(New Phrase(Me.returnToCurrencyDbl(m_myFactObject.order.orderTotalVat, 2) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            footerCell13.Border = 0
            footerCell13.HorizontalAlignment = 2
            footerTable.AddCell(footerCell13, New Point(1, 2))

            If m_myFactObject.order.amount_discount > 0 Then
                Dim footerCell14 As New Cell(New Phrase(" - " & Me.returnToCurrencyDbl(m_myFactObject.order.amount_discount, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
                footerCell14.Border = 0
                footerCell14.HorizontalAlignment = 2
                footerTable.AddCell(footerCell14, New Point(2, 2))
            End If

            If m_myFactObject.order.percent_discount > 0 Then
                Dim footerCell17 As New Cell(New Phrase(" - " & m_myFactObject.order.percent_discount & " %", m_Css.tMediumBold))
                footerCell17.Border = 0
                footerCell17.HorizontalAlignment = 2
                footerTable.AddCell(footerCell17, New Point(3, 2))
            End If

            Dim footerCell18 As New Cell(New Phrase("___________", m_Css.tLineFixSmall))
            footerCell18.Border = 0
            footerCell18.HorizontalAlignment = 2
            footerTable.AddCell(footerCell18, New Point(4, 2))


            Dim footerCell15 As New Cell(New Phrase(Me.returnToCurrencyDbl(m_myFactObject.order.orderTotalAll, 4) & " " & m_myFactObject.currency.symbol, m_Css.tMediumBold))
            footerCell15.Border = 0
            footerCell15.HorizontalAlignment = 2
            footerTable.AddCell(footerCell15, New Point(5, 2))


            whichDoc.Add(footerTable)

            ' The remark block is printed only when useRemark is set.
            If m_myFactObject.order.useRemark = True Then
                Dim descriptionPara As Paragraph = New Paragraph()
                descriptionPara.Alignment = Element.ALIGN_CENTER
                Dim descriptionChunk As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                descriptionPara.Add(descriptionChunk)
                Dim descriptionData As Paragraph = New Paragraph()
                descriptionData.Alignment = Element.ALIGN_CENTER
                Dim descriptionDataChunk As New Chunk(m_myFactObject.order.remark, m_Css.tMedium)
                descriptionData.Add(descriptionDataChunk)

                whichDoc.Add(articlePara)
                whichDoc.Add(descriptionPara)
                whichDoc.Add(descriptionData)
                whichDoc.Add(articlePara)
            End If

        Catch dfe As iTextSharp.text.DocumentException
            ' Only document and I/O errors are caught here. After one is reported, execution still
            ' reaches Close below, so the document keeps whatever was added before the error. Any
            ' other exception leaves the method without closing the document.
            Main.err.appendError(dfe, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dfe.Message)
        Catch ioe As System.IO.IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try
        ' For duplex printing, a new page is requested before closing.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If
        ' Close finishes the PDF, so the returned document accepts no further content.
        whichDoc.Close()
        Return whichDoc
    End Function
    ''' <summary>
    ''' The order in the layout of offer Template_2.
    ''' </summary>
    Private Function generateOrderDoc_Template_2(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document

        Try
            ' The logo is looked up next to the executing assembly. The path is split on
            ' backslashes and rejoined with a trailing backslash, so "C:\Apps\Fact" becomes
            ' "C:\Apps\Fact\".
            Dim logoPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            Dim destinationInstallBlank As String() = logoPath.Split("\"c, "/"c)
            Dim destinationInstall_path As String = ""
            ' With two parts or fewer, such as "C:\Fact", the assembly folder is used as it is,
            ' with a trailing backslash added when missing.
            If destinationInstallBlank.Length > 2 Then
                For p As Integer = 0 To destinationInstallBlank.GetUpperBound(0)
                    destinationInstall_path += destinationInstallBlank(p) & "\"
                Next
            Else
                destinationInstall_path = logoPath
                If Not destinationInstall_path.EndsWith("\") Then
                    destinationInstall_path &= "\"
                End If

            End If
            Dim Logo As iTextSharp.text.Image
            ' The file name is fixed, so each install shows whatever logo.bmp sits in that folder.
            Logo = iTextSharp.text.Image.GetInstance(destinationInstall_path & "logo.bmp")
            ' The logo is forced to 100 x 50 points whatever its own proportions, so a logo that
            ' is not 2:1 is stretched.
            Logo.ScaleAbsolute(100, 50)

            Dim moLogo As New iTextSharp.text.Chunk(Logo, 15, -15)
            Dim pgBlock As New iTextSharp.text.Paragraph
            Dim pgBlock2 As New iTextSharp.text.Paragraph
            Dim pgBlock3 As New iTextSharp.text.Paragraph
            Dim moCompName As New iTextSharp.text.Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            pgBlock.Add(moLogo)
            pgBlock2.Add(moCompName)
            pgBlock2.Alignment = Element.ALIGN_CENTER
            ' The margins must be set before Open so that they apply to the first page as well.
            ' The 120 point bottom margin keeps text clear of the page foot.
            whichDoc.SetMargins(20, 20, 40, 120)
            whichDoc.Open()
            whichDoc.Add(pgBlock)
            whichDoc.Add(pgBlock2)

            'order firm
            Dim commTab As New iTextSharp.text.Table(4, 4)
            ' With auto fill off, positions never given a cell stay blank and have no border.
            commTab.AutoFillEmptyCells = False
            commTab.Border = 0
            commTab.Alignment = Element.ALIGN_MIDDLE

            Dim Cell1_0_0 As Cell
            Cell1_0_0 = New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            Cell1_0_0.Border = 0
            ' In Table.AddCell the Point is (row, column). The company block therefore runs down
            ' column 0, the VAT and phone details down column 1, the bank details down column 2
            ' and the web and mail details down column 3.
            commTab.AddCell(Cell1_0_0, New System.Drawing.Point(0, 0))

            Dim Cell1_1_0 As Cell
            Cell1_1_0 = New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            Cell1_1_0.Border = 0
            commTab.AddCell(Cell1_1_0, New System.Drawing.Point(1, 0))

            Dim Cell1_2_0 As Cell
            Cell1_2_0 = New Cell(New Phrase(m_myFactObject.adressZip + " " + m_myFactObject.adressCity, m_Css.tSmall))
            Cell1_2_0.Border = 0
            commTab.AddCell(Cell1_2_0, New System.Drawing.Point(2, 0))

            Dim Cell1_3_0 As Cell
            Cell1_3_0 = New Cell(New Phrase(m_myFactObject.adressCountry.name, m_Css.tSmall))
            Cell1_3_0.Border = 0
            commTab.AddCell(Cell1_3_0, New System.Drawing.Point(3, 0))

            Dim Cell2_0_0 As Cell
            Cell2_0_0 = New Cell(New Phrase(mMessages.translateEntry("<Vat>") + " : " + m_myFactObject.VatNr, m_Css.tSmall))
            Cell2_0_0.Border = 0
            commTab.AddCell(Cell2_0_0, New System.Drawing.Point(0, 1))

            Dim Cell2_1_0 As Cell
            ' This empty cell keeps the position taken so the telephone and fax stay on their
            ' rows.
            Cell2_1_0 = New Cell(New Phrase("", m_Css.tSmall))
            Cell2_1_0.Border = 0
            commTab.AddCell(Cell2_1_0, New System.Drawing.Point(1, 1))

            Dim Cell2_2_0 As Cell
            Cell2_2_0 = New Cell(New Phrase(mMessages.translateEntry("<Tel>") + " : " + m_myFactObject.telNr, m_Css.tSmall))
            Cell2_2_0.Border = 0
            commTab.AddCell(Cell2_2_0, New System.Drawing.Point(2, 1))

            Dim Cell2_3_0 As Cell
            Cell2_3_0 = New Cell(New Phrase(mMessages.translateEntry("<Fax>") + " : " + m_myFactObject.faxNr, m_Css.tSmall))
            Cell2_3_0.Border = 0
            commTab.AddCell(Cell2_3_0, New System.Drawing.Point(3, 1))

            Dim Cell3_0_0 As Cell
            Cell3_0_0 = New Cell(New Phrase(m_myFactObject.bankBank.name, m_Css.tSmall))
            Cell3_0_0.Border = 0
            commTab.AddCell(Cell3_0_0, New System.Drawing.Point(0, 2))

            Dim Cell3_1_0 As Cell
            Cell3_1_0 = New Cell(New Phrase(m_myFactObject.bankAccount, m_Css.tSmall))
            Cell3_1_0.Border = 0
            commTab.AddCell(Cell3_1_0, New System.Drawing.Point(1, 2))

            Dim Cell3_2_0 As Cell
            Cell3_2_0 = New Cell(New Phrase(mMessages.translateEntry("<BIC>") + " : " + m_myFactObject.bankBank.bic, m_Css.tSmall))
            Cell3_2_0.Border = 0
            commTab.AddCell(Cell3_2_0, New System.Drawing.Point(2, 2))

            Dim Cell3_3_0 As Cell
            Cell3_3_0 = New Cell(New Phrase(mMessages.translateEntry("<Iban>") + " : " + m_myFactObject.bankIban, m_Css.tSmall))
            Cell3_3_0.Border = 0
            commTab.AddCell(Cell3_3_0, New System.Drawing.Point(3, 2))

            Dim Cell4_0_0 As Cell
            Cell4_0_0 = New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmall))
            Cell4_0_0.Border = 0
            commTab.AddCell(Cell4_0_0, New System.Drawing.Point(0, 3))

            Dim Cell4_1_0 As Cell
            Cell4_1_0 = New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmall))
            Cell4_1_0.Border = 0
            commTab.AddCell(Cell4_1_0, New System.Drawing.Point(1, 3))

            Dim Cell4_2_0 As Cell
            Cell4_2_0 = New Cell(New Phrase("", m_Css.tSmall))
            Cell4_2_0.Border = 0
            commTab.AddCell(Cell4_2_0, New System.Drawing.Point(2, 3))

            Dim Cell4_3_0 As Cell
            Cell4_3_0 = New Cell(New Phrase("", m_Css.tSmall))
            Cell4_3_0.Border = 0
            commTab.AddCell(Cell4_3_0, New System.Drawing.Point(3, 3))
            whichDoc.Add(commTab)

            ' order
            Dim orderId As New iTextSharp.text.Table(3, 4)
            orderId.Alignment = Element.ALIGN_MIDDLE
            orderId.AutoFillEmptyCells = False
            orderId.Border = 0

            Dim Cell1_0_1 As Cell
            Cell1_0_1 = New Cell(New Phrase(mMessages.translateEntry("<Order date>") + " : " + CStr(m_myFactObject.order.order_date), m_Css.tMediumBold))
            Cell1_0_1.Border = 0
            orderId.AddCell(Cell1_0_1, New System.Drawing.Point(0, 0))

            Dim Cell1_1_1 As Cell
            Cell1_1_1 = New Cell(New Phrase(mMessages.translateEntry("<Customer>") + " : " + CStr(m_myFactObject.order.completeCustomer.id), m_Css.tMediumBold))
            Cell1_1_1.Border = 0
            orderId.AddCell(Cell1_1_1, New System.Drawing.Point(1, 0))

            Dim Cell1_2_1 As Cell
            Cell1_2_1 = New Cell(New Phrase(mMessages.translateEntry("<Vat>") + " : " + m_myFactObject.order.completeCustomer.vat, m_Css.tMediumBold))
            Cell1_2_1.Border = 0
            orderId.AddCell(Cell1_2_1, New System.Drawing.Point(2, 0))

            Dim Cell2_3_1 As Cell
            ' The quotation number uses the big bold style, unlike the other header cells.
            Cell2_3_1 = New Cell(New Phrase(mMessages.translateEntry("<Order nr>") + " : " + CStr(m_myFactObject.order.id), m_Css.tBigBold))
            Cell2_3_1.Border = 0
            orderId.AddCell(Cell2_3_1, New System.Drawing.Point(3, 0))

            Dim Cell_1_0_2 As Cell
            Cell_1_0_2 = New Cell(New Phrase(m_myFactObject.order.completeCustomer.name, m_Css.tMediumBold))
            Cell_1_0_2.Border = 0
            orderId.AddCell(Cell_1_0_2, New System.Drawing.Point(0, 2))

            Dim Cell_1_1_2 As Cell
            Cell_1_1_2 = New Cell(New Phrase(m_myFactObject.order.completeCustomer.adressStreet, m_Css.tMedium))
            Cell_1_1_2.Border = 0
            orderId.AddCell(Cell_1_1_2, New System.Drawing.Point(1, 2))

            Dim Cell_1_2_2 As Cell
            Cell_1_2_2 = New Cell(New Phrase(m_myFactObject.order.completeCustomer.adressZip + " " + m_myFactObject.order.completeCustomer.adressCity, m_Css.tMedium))
            Cell_1_2_2.Border = 0
            orderId.AddCell(Cell_1_2_2, New System.Drawing.Point(2, 2))

            Dim Cell2_3_2 As Cell
            Cell2_3_2 = New Cell(New Phrase(m_myFactObject.order.completeCustomer.adressCountry.name, m_Css.tMedium))
            Cell2_3_2.Border = 0
            orderId.AddCell(Cell2_3_2, New System.Drawing.Point(3, 2))


            whichDoc.Add(orderId)

            Dim lineBold As New iTextSharp.text.Paragraph("  __________________________________________________", m_Css.tLineBold)
            lineBold.Alignment = Element.ALIGN_MIDDLE
            Dim line As New iTextSharp.text.Paragraph("_____________________________________", m_Css.tLineFix)
            line.Alignment = Element.ALIGN_CENTER

            ' This is the header row of the item list. It is a separate table from the items, so
            ' its widths must stay equal to theirs.
            Dim orderTitleTab As New iTextSharp.text.Table(6, 1)
            orderTitleTab.Alignment = Element.ALIGN_MIDDLE

            orderTitleTab.AutoFillEmptyCells = False
            ' Border value 1 is the top edge of the table and value 2 on the cells is the bottom
            ' edge. Together they frame the header row.
            orderTitleTab.Border = 1
            ' The widths are relative, with a sum of 100, so the description gets 45 % of the
            ' width.
            Dim widths As Single() = New Single() {10, 10, 45, 15, 10, 10}
            orderTitleTab.Widths = widths

            Dim Cell_1_0_4 As Cell
            ' The added new line and space give every header cell a second line, so the row keeps
            ' a fixed height.
            Cell_1_0_4 = New Cell(New Phrase(mMessages.translateEntry("<Article>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_0_4.Border = 2
            orderTitleTab.AddCell(Cell_1_0_4, New System.Drawing.Point(0, 0))

            Dim Cell_1_0_0_4 As Cell
            Cell_1_0_0_4 = New Cell(New Phrase(mMessages.translateEntry("<#>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_0_0_4.Border = 2
            orderTitleTab.AddCell(Cell_1_0_0_4, New System.Drawing.Point(0, 1))

            Dim Cell_1_2_4 As Cell
            Cell_1_2_4 = New Cell(New Phrase(mMessages.translateEntry("<Description>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_2_4.Border = 2
            orderTitleTab.AddCell(Cell_1_2_4, New System.Drawing.Point(0, 2))

            Dim Cell_1_3_4 As Cell
            Cell_1_3_4 = New Cell(New Phrase(mMessages.translateEntry("<Price>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_3_4.Border = 2
            orderTitleTab.AddCell(Cell_1_3_4, New System.Drawing.Point(0, 3))

            Dim Cell_1_4_4 As Cell
            Cell_1_4_4 = New Cell(New Phrase(mMessages.translateEntry("<Vat>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_4_4.Border = 2
            orderTitleTab.AddCell(Cell_1_4_4, New System.Drawing.Point(0, 4))

            Dim Cell_1_5_4 As Cell
            Cell_1_5_4 = New Cell(New Phrase(mMessages.translateEntry("<Total>") + " : " + vbNewLine + " ", m_Css.tSmall))
            Cell_1_5_4.Border = 2
            orderTitleTab.AddCell(Cell_1_5_4, New System.Drawing.Point(0, 5))
            whichDoc.Add(orderTitleTab)
            Dim RowCount As Integer = 0

            RowCount = m_myFactObject.order.listOfOrderProducts.Count
            ' There is one table row per quoted product, in list order. rowIndex counts these rows
            ' and the Point columns 0 to 5 match the header order.
            Dim orderProdTab As New iTextSharp.text.Table(6, RowCount)
            orderProdTab.Alignment = Element.ALIGN_MIDDLE
            orderProdTab.AutoFillEmptyCells = False
            orderProdTab.Border = 0
            ' The same widths array as the header keeps the item columns under their titles.
            orderProdTab.Widths = widths
            Dim rowIndex As Integer = 0

            For Each myOrderProduct As cProduct_Order In m_myFactObject.order.listOfOrderProducts

                ' The line amount includes tax. For example, 3 x 10.00 at 21 gives 3 x 10.00 x
                ' 1.21 = 36.30.
                Dim totalNettoOrd As Double = myOrderProduct.quantity * myOrderProduct.netprice * (1 + (myOrderProduct.outtax / 100))

                Dim Cell_3_0_5 As Cell
                Cell_3_0_5 = New Cell(New Phrase(myOrderProduct.prodDetails.code, m_Css.tSmall))
                Cell_3_0_5.Border = 0
                orderProdTab.AddCell(Cell_3_0_5, New System.Drawing.Point(rowIndex, 0))

                Dim Cell_2_0_5 As Cell
                Cell_2_0_5 = New Cell(New Phrase(CStr(myOrderProduct.quantity), m_Css.tSmall))
                Cell_2_0_5.Border = 0
                orderProdTab.AddCell(Cell_2_0_5, New System.Drawing.Point(rowIndex, 1))

                Dim Cell_1_0_5 As Cell
                Cell_1_0_5 = New Cell(New Phrase(myOrderProduct.prodDetails.description, m_Css.tSmall))
                Cell_1_0_5.Border = 0
                orderProdTab.AddCell(Cell_1_0_5, New System.Drawing.Point(rowIndex, 2))

                Dim Cell_0_0_5 As Cell
                Cell_0_0_5 = New Cell(New Phrase(returnToCurrencyDbl(myOrderProduct.netprice, 2), m_Css.tSmall))
                Cell_0_0_5.Border = 0
                orderProdTab.AddCell(Cell_0_0_5, New System.Drawing.Point(rowIndex, 3))

                Dim Cell_1_1_5 As Cell
                ' The tax rate is printed as a bare number, without a % sign.
                Cell_1_1_5 = New Cell(New Phrase(CStr(myOrderProduct.outtax), m_Css.tSmall))
                Cell_1_1_5.Border = 0
                orderProdTab.AddCell(Cell_1_1_5, New System.Drawing.Point(rowIndex, 4))

                Dim Cell_2_1_5 As Cell
                Cell_2_1_5 = New Cell(New Phrase(returnToCurrencyDbl(totalNettoOrd, 2), m_Css.tSmall))
                Cell_2_1_5.Border = 0
                orderProdTab.AddCell(Cell_2_1_5, New System.Drawing.Point(rowIndex, 5))
                rowIndex += 1

            Next

            whichDoc.Add(orderProdTab)
            whichDoc.Add(line)

            ' Column 0 holds the validity date, column 1 the right aligned labels and column 2 the
            ' amounts. The narrow column 3 is never filled.
            Dim widths2 As Single() = New Single() {65, 15, 15, 5}
            ' Six rows cover net, VAT, the amount discount, the percent discount, the underline
            ' and the total, in that order.
            Dim offTotTable As New iTextSharp.text.Table(4, 6)
            offTotTable.Alignment = Element.ALIGN_MIDDLE
            offTotTable.AutoFillEmptyCells = False
            offTotTable.Border = 0
            offTotTable.Widths = widths2

            Dim Cell_1_0_6 As Cell
            Cell_1_0_6 = New Cell(New Phrase(mMessages.translateEntry("<Expected date>") + " : " + CStr(m_myFactObject.order.exp_date), m_Css.tMediumBold))
            Cell_1_0_6.Border = 0
            offTotTable.AddCell(Cell_1_0_6, New System.Drawing.Point(0, 0))

            Dim Cell_1_1_6 As Cell
            Cell_1_1_6 = New Cell(New Phrase("", m_Css.tSmall))
            Cell_1_1_6.Border = 0
            offTotTable.AddCell(Cell_1_1_6, New System.Drawing.Point(1, 0))

            Dim Cell_1_2_6 As Cell
            Cell_1_2_6 = New Cell(New Phrase("", m_Css.tMediumBold))
            Cell_1_2_6.Border = 0
            Cell_1_2_6.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_2_6, New System.Drawing.Point(2, 0))

            Dim Cell_1_4_6 As Cell
            Cell_1_4_6 = New Cell(New Phrase("", m_Css.tSmall))
            Cell_1_4_6.Border = 0
            offTotTable.AddCell(Cell_1_4_6, New System.Drawing.Point(3, 0))


            Dim Cell_1_0_7 As Cell
            Cell_1_0_7 = New Cell(New Phrase(mMessages.translateEntry("<Total net>") + " : ", m_Css.tMediumBold))
            Cell_1_0_7.Border = 0
            Cell_1_0_7.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_0_7, New System.Drawing.Point(0, 1))

            Dim Cell_1_1_7 As Cell
            Cell_1_1_7 = New Cell(New Phrase(mMessages.translateEntry("<Total vat>") + " : ", m_Css.tMediumBold))
            Cell_1_1_7.Border = 0
            Cell_1_1_7.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_1_7, New System.Drawing.Point(1, 1))

            ' A discount row is written only when the value is above zero. At zero or below, rows
            ' 2 and 3 stay empty and the total does not move up.
            If m_myFactObject.order.amount_discount > 0 Then
                Dim Cell_1_2_7 As Cell
                Cell_1_2_7 = New Cell(New Phrase(mMessages.translateEntry("<Discount>") + " : ", m_Css.tMediumBold))
                Cell_1_2_7.Border = 0
                Cell_1_2_7.HorizontalAlignment = Element.ALIGN_RIGHT
                offTotTable.AddCell(Cell_1_2_7, New System.Drawing.Point(2, 1))
            End If
            ' The percent discount label and value always go to row 3, even when there is no
            ' amount discount.
            If m_myFactObject.order.percent_discount > 0 Then
                Dim Cell_2_2_7 As Cell
                Cell_2_2_7 = New Cell(New Phrase(" %: ", m_Css.tMediumBold))
                Cell_2_2_7.Border = 0
                Cell_2_2_7.HorizontalAlignment = Element.ALIGN_RIGHT
                offTotTable.AddCell(Cell_2_2_7, New System.Drawing.Point(3, 1))
            End If

            Dim Cell_3_3_7 As Cell

            Cell_3_3_7 = New Cell(New Phrase("__________", m_Css.tLineFixSmall))

            Cell_3_3_7.Border = 0
            Cell_3_3_7.HorizontalAlignment = Element.ALIGN_RIGHT
            ' Row 4 holds the underline between the discount rows and the grand total.
            offTotTable.AddCell(Cell_3_3_7, New System.Drawing.Point(4, 1))

            Dim Cell_3_1_7 As Cell
            Cell_3_1_7 = New Cell(New Phrase(mMessages.translateEntry("<Total>") + " : ", m_Css.tMediumBold))
            Cell_3_1_7.Border = 0
            Cell_3_1_7.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_3_1_7, New System.Drawing.Point(5, 1))

            Dim Cell_1_0_8 As Cell
            ' The order totals are printed as stored and are not recomputed from the item rows.
            ' The net total and the grand total pass 4 to the currency helper, while the VAT total
            ' passes 2.
            Cell_1_0_8 = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.order.orderTotalNet, 4) + " " + m_myFactObject.currency.symbol, m_Css.tMediumBold))

            Cell_1_0_8.Border = 0
            Cell_1_0_8.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_0_8, New System.Drawing.Point(0, 2))

            Dim Cell_1_1_8 As Cell
            Cell_1_1_8 = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.order.orderTotalVat, 2) + " " + m_myFactObject.currency.symbol, m_Css.tMediumBold))
            Cell_1_1_8.Border = 0
            Cell_1_1_8.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_1_1_8, New System.Drawing.Point(1, 2))

            If m_myFactObject.order.amount_discount > 0 Then
                Dim Cell_1_2_8 As Cell
                ' The amount discount is shown with a leading minus. The stored value is positive,
                ' since the row is only written when it is above zero.
                Cell_1_2_8 = New Cell(New Phrase(" - " + returnToCurrencyDbl(m_myFactObject.order.amount_discount, 4) + " " + m_myFactObject.currency.symbol, m_Css.tMediumBold))
                Cell_1_2_8.Border = 0
                Cell_1_2_8.HorizontalAlignment = Element.ALIGN_RIGHT
                offTotTable.AddCell(Cell_1_2_8, New System.Drawing.Point(2, 2))
            End If

            If m_myFactObject.order.percent_discount > 0 Then
                Dim Cell_2_2_8 As Cell
                Cell_2_2_8 = New Cell(New Phrase(" - " + CStr(m_myFactObject.order.percent_discount) + " %", m_Css.tMediumBold))
                Cell_2_2_8.Border = 0
                Cell_2_2_8.HorizontalAlignment = Element.ALIGN_RIGHT
                offTotTable.AddCell(Cell_2_2_8, New System.Drawing.Point(3, 2))
            End If

            Dim Cell_3_3_8 As Cell

            Cell_3_3_8 = New Cell(New Phrase("___________", m_Css.tLineFixSmall))

            Cell_3_3_8.Border = 0
            Cell_3_3_8.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_3_3_8, New System.Drawing.Point(4, 2))

            Dim Cell_3_1_8 As Cell
            Cell_3_1_8 = New Cell(New Phrase(returnToCurrencyDbl(m_myFactObject.order.orderTotalAll, 4) + " " + m_myFactObject.currency.symbol, m_Css.tMediumBold))
            Cell_3_1_8.Border = 0
            Cell_3_1_8.HorizontalAlignment = Element.ALIGN_RIGHT
            offTotTable.AddCell(Cell_3_1_8, New System.Drawing.Point(5, 2))

            whichDoc.Add(offTotTable)
            ' The remark block is printed only when useRemark is set. It is framed above and below
            ' by the same rule paragraph that ends the item list.
            If m_myFactObject.order.useRemark Then
                Dim remarkTitlePg As New iTextSharp.text.Paragraph()
                remarkTitlePg.Alignment = Element.ALIGN_CENTER
                Dim remarkTitle As New iTextSharp.text.Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                remarkTitlePg.Add(remarkTitle)
                Dim remarkTextPg As New iTextSharp.text.Paragraph()
                remarkTextPg.Alignment = Element.ALIGN_CENTER
                Dim remarkText As New iTextSharp.text.Chunk(m_myFactObject.order.remark, m_Css.tMedium)
                remarkTextPg.Add(remarkText)
                whichDoc.Add(line)
                whichDoc.Add(remarkTitlePg)
                whichDoc.Add(remarkTextPg)
                whichDoc.Add(line)
            End If

        Catch de As DocumentException
            ' Only document and I/O exceptions are caught here. Any other exception leaves the
            ' method before the duplex page and Close are reached.
            Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As System.IO.IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try
        ' This sits after the Try, so it also runs when a caught exception stopped the layout part
        ' way.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()

        End If
        ' After Close nothing more can be added to the document, so any extra content has to go in
        ' before this point.
        whichDoc.Close()
        Return whichDoc
    End Function

End Class
