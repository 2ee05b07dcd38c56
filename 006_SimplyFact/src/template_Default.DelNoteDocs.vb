Imports TemplateParser
Imports SimplyTemplateInterface
Imports CarlosAg.ExcelXmlWriter
Imports System.Drawing
Imports iTextSharp.text
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports iTextSharp.text.pdf
Partial Public Class template_Default

#Region "Direct print version - Id 1"

#End Region


    ''' <summary>
    ''' The delivery note of an order: the order's lines without prices, sent to the customer's
    ''' delivery address, with a box for the receiver's signature.
    ''' </summary>
    Private Function generateDelNoteDoc_Template_1(ByVal whichDoc As Document) As Document
        Try
            ' The logo folder is the folder of the running assembly, not the current working
            ' directory.
            Dim imagename As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            ' Splitting on both separators and rejoining every segment with a backslash gives a
            ' backslash-only path ending in a separator, e.g. C:/App/bin becomes C:\App\bin\.
            Dim inputStringArr() As String = imagename.Split("\"c, "/"c)
            Dim absolutPath As String = ""
            If inputStringArr.Length > 2 Then
                For i As Integer = 0 To inputStringArr.GetUpperBound(0)
                    absolutPath = absolutPath + inputStringArr(i) + "\"
                Next
            Else
                ' With two or fewer segments, such as C:\bin, the folder is kept as returned and
                ' only a missing trailing backslash is added.
                absolutPath = imagename
                If Not absolutPath.EndsWith("\") Then
                    absolutPath = absolutPath + "\"
                End If
            End If
            ' The image is loaded before Open. If this raises one of the two caught exception
            ' types, nothing has been added to the document, yet the duplex and Close steps after
            ' End Try still run.
            Dim logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(absolutPath + "logo.bmp")
            ' Width and height are both forced to 100 by 50 points, so a logo of another shape is
            ' stretched.
            logo.ScaleAbsolute(100, 50)
            ' The offsets move the image 15 points right and 15 points down from the text
            ' baseline.
            Dim logoChunk As New Chunk(logo, 15, -15)
            Dim logoPara As Paragraph = New Paragraph()
            Dim companyPara As Paragraph = New Paragraph()
            Dim companyChunk As New Chunk(m_myFactObject.compName, FontFactory.GetFont("Helvetica-Bold", 20))
            logoPara.Add(logoChunk)
            companyPara.Add(companyChunk)
            companyPara.Alignment = Element.ALIGN_CENTER
            ' Margins are left, right, top and bottom in points, and are set before Open so that
            ' they apply to the first page.
            whichDoc.SetMargins(20, 20, 40, 120)
            whichDoc.Open()
            whichDoc.Add(logoPara)
            whichDoc.Add(companyPara)

            ' company: name, street, zip and city, phone
            Dim compInfo As New iTextSharp.text.Table(4, 1)
            ' AddCell's Point is (row, column), so the four company cells stack in rows 0 to 3 of
            ' column 0. Columns 1 to 3 get no cell, and AutoFillEmptyCells False leaves them
            ' unfilled.
            compInfo.AutoFillEmptyCells = False
            compInfo.Border = 0
            compInfo.Alignment = Element.ALIGN_RIGHT

            Dim compInfoCompName As New Cell(New Phrase(m_myFactObject.compName, m_Css.tSmall))
            compInfoCompName.Border = 0
            compInfo.AddCell(compInfoCompName, New Point(0, 0))

            Dim compInfoStreet As New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tSmall))
            compInfoStreet.Border = 0
            compInfo.AddCell(compInfoStreet, New Point(1, 0))

            Dim compInfoCityZip As New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tSmall))
            compInfoCityZip.Border = 0
            compInfo.AddCell(compInfoCityZip, New Point(2, 0))

            Dim compInfoTel As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & " : " & m_myFactObject.telNr, m_Css.tSmall))
            compInfoTel.Border = 0
            compInfo.AddCell(compInfoTel, New Point(3, 0))

            whichDoc.Add(compInfo)

            ' Column 0 holds the note's data, column 2 the customer's delivery address.
            Dim delNoteInfo As New iTextSharp.text.Table(3, 4)
            delNoteInfo.Alignment = Element.ALIGN_RIGHT
            delNoteInfo.AutoFillEmptyCells = False
            delNoteInfo.Border = 0

            Dim dInfoTitle As New Cell(New Phrase(mMessages.translateEntry("<Delivery note>"), m_Css.tBigBold))
            dInfoTitle.Border = 0
            delNoteInfo.AddCell(dInfoTitle, New Point(0, 0))

            ' Column 0 of this grid reads top to bottom: title, order id, date, customer id.
            Dim dInfoNr As New Cell(New Phrase(mMessages.translateEntry("<Order nr>") & " : " & m_myFactObject.order.id, m_Css.tMediumBold))
            dInfoNr.Border = 0
            delNoteInfo.AddCell(dInfoNr, New Point(1, 0))

            ' The printed date is the moment the note is generated, in the current culture's short
            ' format, not a date taken from the order.
            Dim dInfoDatum As New Cell(New Phrase(mMessages.translateEntry("<Date>") & " : " & Now.ToShortDateString, m_Css.tMediumBold))
            dInfoDatum.Border = 0
            delNoteInfo.AddCell(dInfoDatum, New Point(2, 0))

            Dim dInfoCust As New Cell(New Phrase(mMessages.translateEntry("<Customer>") & " : " & m_myFactObject.order.completeCustomer.id, m_Css.tMediumBold))
            dInfoCust.Border = 0
            delNoteInfo.AddCell(dInfoCust, New Point(3, 0))

            Dim dInfoName As New Cell(New Phrase(m_myFactObject.order.completeCustomer.name, m_Css.tMediumBold))
            dInfoName.Border = 0
            delNoteInfo.AddCell(dInfoName, New Point(0, 2))

            ' Street, zip, city and country come from the customer's del_ fields, so the note
            ' shows the delivery address.
            Dim dInfoStreet As New Cell(New Phrase(m_myFactObject.order.completeCustomer.del_adressStreet, m_Css.tMedium))
            dInfoStreet.Border = 0
            delNoteInfo.AddCell(dInfoStreet, New Point(1, 2))

            Dim dInfoCityZip As New Cell(New Phrase(m_myFactObject.order.completeCustomer.del_adressZip & " " & m_myFactObject.order.completeCustomer.del_adressCity, m_Css.tMedium))
            dInfoCityZip.Border = 0
            delNoteInfo.AddCell(dInfoCityZip, New Point(2, 2))

            Dim dInfoCountry As New Cell(New Phrase(m_myFactObject.order.completeCustomer.del_adressCountry.name, m_Css.tMedium))
            dInfoCountry.Border = 0
            delNoteInfo.AddCell(dInfoCountry, New Point(3, 2))

            whichDoc.Add(delNoteInfo)

            ' This single separator instance is added after the product lines and, when a remark
            ' is shown, again after the remark.
            Dim articlePara As New Paragraph("_____________________________________", m_Css.tLineFix)
            articlePara.Alignment = Element.ALIGN_CENTER

            ' The header and the line table share these widths: article, quantity, description.
            Dim columnWidths() As Single = New Single() {15, 10, 75}

            ' The header is a single row, with Point(0, n) putting the three captions in columns 0
            ' to 2. Border 1 on the table draws the top edge and Border 2 on each cell the bottom
            ' edge, so the header is ruled above and below.
            Dim articleTable As New iTextSharp.text.Table(3, 1)
            articleTable.Alignment = Element.ALIGN_RIGHT
            articleTable.AutoFillEmptyCells = False
            articleTable.Border = 1
            articleTable.Widths = columnWidths

            ' The line break and trailing space make each caption two lines tall.
            Dim articleArtcl As New Cell(New Phrase(mMessages.translateEntry("<Article>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articleArtcl.Border = 2
            articleTable.AddCell(articleArtcl, New Point(0, 0))

            Dim articleNr As New Cell(New Phrase(mMessages.translateEntry("<Quantity>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articleNr.Border = 2
            articleTable.AddCell(articleNr, New Point(0, 1))

            Dim articleDescript As New Cell(New Phrase(mMessages.translateEntry("<Description>") & " : " & vbNewLine & " ", m_Css.tSmall))
            articleDescript.Border = 2
            articleTable.AddCell(articleDescript, New Point(0, 2))

            whichDoc.Add(articleTable)

            ' The table has one row per order line. locations is the row index, so the k-th entry
            ' of listOfOrderProducts lands in row k, in list order.
            Dim articleTableLijnen As New iTextSharp.text.Table(3, m_myFactObject.order.listOfOrderProducts.Count)
            articleTableLijnen.Alignment = Element.ALIGN_RIGHT
            articleTableLijnen.AutoFillEmptyCells = False
            articleTableLijnen.Border = 0
            articleTableLijnen.Widths = columnWidths
            Dim locations As Integer = 0
            For Each oLine As cProduct_Order In m_myFactObject.order.listOfOrderProducts

                ' Each row prints only the product code, the quantity and the description from the
                ' order line.
                Dim articleTableLine As New Cell(New Phrase(oLine.prodDetails.code, m_Css.tSmall))
                articleTableLine.Border = 0
                articleTableLijnen.AddCell(articleTableLine, New Point(locations, 0))

                Dim articleTableQuantity As New Cell(New Phrase(CStr(oLine.quantity), m_Css.tSmall))
                articleTableQuantity.Border = 0
                articleTableLijnen.AddCell(articleTableQuantity, New Point(locations, 1))

                Dim articleTableDescription As New Cell(New Phrase(oLine.prodDetails.description, m_Css.tSmall))
                articleTableDescription.Border = 0
                articleTableLijnen.AddCell(articleTableDescription, New Point(locations, 2))

                locations += 1
            Next
            whichDoc.Add(articleTableLijnen)
            whichDoc.Add(articlePara)

            ' The remark block is added only when useRemark is True. The heading and text are
            ' centred and followed by another copy of the separator.
            If m_myFactObject.order.useRemark = True Then
                Dim descriptionPara As Paragraph = New Paragraph()
                descriptionPara.Alignment = Element.ALIGN_CENTER
                Dim descriptionChunk As New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                descriptionPara.Add(descriptionChunk)
                Dim descriptionData As Paragraph = New Paragraph()
                descriptionData.Alignment = Element.ALIGN_CENTER
                Dim descriptionDataChunk As New Chunk(m_myFactObject.order.remark, m_Css.tMedium)
                descriptionData.Add(descriptionDataChunk)

                whichDoc.Add(descriptionPara)
                whichDoc.Add(descriptionData)
                whichDoc.Add(articlePara)
            End If

            ' The receiver signs for the goods in the framed cell.
            Dim signTable As New iTextSharp.text.Table(2, 1)
            signTable.Alignment = Element.ALIGN_RIGHT
            signTable.AutoFillEmptyCells = False
            signTable.Border = 0
            ' With relative widths 60 and 40, the label gets the wider left part and the box the
            ' right part.
            signTable.Widths = New Single() {60, 40}

            Dim signLabel As New Cell(New Phrase(mMessages.translateEntry("<Signature>") & " : ", m_Css.tMediumBold))
            signLabel.Border = 0
            ' Right alignment pushes the label against the signature box in the next column.
            signLabel.HorizontalAlignment = Element.ALIGN_RIGHT
            signTable.AddCell(signLabel, New Point(0, 0))

            ' The three line breaks give the box its height. The cell has no visible text.
            Dim signBox As New Cell(New Phrase(vbNewLine & vbNewLine & vbNewLine, m_Css.tMedium))
            ' BOX draws all four edges, unlike every other cell in this note, which has Border 0.
            signBox.Border = iTextSharp.text.Rectangle.BOX
            signTable.AddCell(signBox, New Point(0, 1))

            whichDoc.Add(signTable)

        Catch dfe As iTextSharp.text.DocumentException
            Main.err.appendError(dfe, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dfe.Message)
        Catch ioe As System.IO.IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        End Try
        ' For duplex printing, a new page is requested before the document is closed.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If
        ' The document is closed here, so the caller receives a finished document and cannot add
        ' to it.
        whichDoc.Close()
        Return whichDoc
    End Function

#Region "Direct print version - Id 2"

#End Region

    ''' <summary>
    ''' Delivery notes have one layout: Template_1's.
    ''' </summary>
    Private Function generateDelNoteDoc_Template_2(ByVal whichDoc As Document) As Document
        ' Template id 2 delegates to Template_1, so any change to that layout also changes id 2's
        ' notes.
        Return generateDelNoteDoc_Template_1(whichDoc)
    End Function

    ''' <summary>
    ''' Delivery notes have one layout: Template_1's.
    ''' </summary>
    Private Function generateDelNoteDoc_Template_3(ByVal whichDoc As Document) As Document
        ' Template id 3 delegates to Template_1 as well and shares its layout.
        Return generateDelNoteDoc_Template_1(whichDoc)
    End Function
End Class
