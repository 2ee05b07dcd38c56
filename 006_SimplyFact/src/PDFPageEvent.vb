' Decorates each page of an iTextSharp document as the writer produces it: an optional grey banner
' behind the body, a header from page 2 on, and a footer that is either plain or carries one of
' two euro form tables built from a FactObject. The constructor fixes every choice (document type,
' duplex, disclaimer, flags) and picks the style set. OnOpenDocument must run first, since it
' creates the footer font, the direct-content handle and a small template. Each footer places that
' template after its page caption, and OnCloseDocument writes the final total into it, so all
' pages show the same count. In duplex mode OnStartPage fills each even page with the disclaimer,
' and page captions count sheets rather than pages.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
''' Page event handler.
''' This class handles the last touch to the PDF output. It 'shifts' contents for the header and footer template
Public Class PDFPageEvent
    Implements iTextSharp.text.pdf.IPdfPageEvent

    ''' <summary>
    ''' Translation source for every label drawn here: document type, page captions, disclaimer
    ''' heading, duplicate mark and the no-data text. Each label is looked up through translateEntry
    ''' with a bracketed key.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile
    Private mDisclaimerText As String
    Private mBackSideText As String 'both DisclaimerText and BackSideText are the same value. Just depends on the value of mPrintDuplex
    Private mDocNr As Long          'current document number
    Private mDocDate As System.DateTime
    Private mDocType As typeOfDoc
    Private mPrintDuplex As Boolean 'print on both sides of paper ('white is not the color')
    ''' <summary>
    ''' One 50 by 50 template is shared by all pages. Each footer places it right after its caption,
    ''' and it stays empty until OnCloseDocument writes the total into it, so every page ends up
    ''' showing the final count.
    ''' </summary>
    Private moTemplate As PdfTemplate
    ''' <summary>
    ''' The writer's DirectContent, captured in OnOpenDocument. Footer captions and the rules under
    ''' the header and above the plain footer are drawn on it, above the page body.
    ''' </summary>
    Private moCB As PdfContentByte
    ''' <summary>
    ''' Helvetica in CP1252, not embedded, created in OnOpenDocument. It is used at 8 points both to
    ''' show footer captions and to measure their width, so the template can be placed right after
    ''' the caption.
    ''' </summary>
    Private moBF As BaseFont = Nothing
    ''' <summary>
    ''' Chooses the footer in OnEndPage together with mNewEuroFooter. When this flag is set it wins
    ''' and selects the older form; the new form is used only when this one is False.
    ''' </summary>
    Private mEuroFooter As Boolean = False
    Private mNewEuroFooter As Boolean = False
    Private mNoHeader As Boolean = False
    Private mIsReminder As Boolean = False
    ''' <summary>
    ''' Source of the amounts, addresses, bank data and remark for both euro forms. When it is
    ''' Nothing, either form builder returns a one-cell table holding the translated no-data text
    ''' instead.
    ''' </summary>
    Private mDocObject As FactObject
    ''' <summary>
    ''' Result of Main.checkRegInfo, taken once in the constructor. When it is False and the
    ''' document is not a duplicate, OnEndPage draws the unregistered banner on every page.
    ''' </summary>
    Private mIsRegisteredVersion As Boolean = False
    Private mIsDuplicate As Boolean = False
    Private mUseAccountantBarcode As Boolean = False
    ''' <summary>
    ''' Font set chosen in the constructor from the document type; every cell built here takes its
    ''' font (tSmall, tBigBackgroundGrey, ftMedium and the like) from it.
    ''' </summary>
    Dim m_css As css_general

    ''' <summary>
    ''' Communication text for the euro forms. It is a field rather than a local and is overwritten
    ''' each time setEuroForm or setNewEuroForm builds a table, from the invoice number or the
    ''' upper-cased remark depending on a setting.
    ''' </summary>
    Dim toUseRemarkOnEuroForm As String = ""

    ''' This constructor passes all properties the class should know about.
    Public Sub New(ByVal printDuplex As Boolean, _
                   ByVal theDisclaimer As String, _
                   ByVal DocNr As Long, _
                   ByVal DocDate As Date, _
                   ByVal DocType As typeOfDoc, _
                   Optional ByVal euroFooter As Boolean = False, _
                   Optional ByVal newEuroFooter As Boolean = False, _
                   Optional ByVal DocObject As FactObject = Nothing, _
                   Optional ByVal noHeader As Boolean = False, _
                   Optional ByVal isReminder As Boolean = False, _
                   Optional ByVal isDuplicate As Boolean = False, _
                   Optional ByVal useAccountantBarcode As Boolean = False)
        'initialize private variables
        mLang = cGeneral.languagefile
        ' The constructor only stores its arguments and reads shared state: translations from
        ' cGeneral, registration status from Main.checkRegInfo and the style font from
        ' My.Settings. Nothing is drawn until the writer raises page events. The optional
        ' arguments default to a plain footer with a header, no reminder amount, no duplicate mark
        ' and no barcode.
        mMessages = cGeneral.mMessages
        'end init
        mDocNr = DocNr
        mDocDate = DocDate
        mDocType = DocType
        mEuroFooter = euroFooter
        mNewEuroFooter = newEuroFooter
        mNoHeader = noHeader
        mIsReminder = isReminder
        mDocObject = DocObject
        mIsDuplicate = isDuplicate
        mUseAccountantBarcode = useAccountantBarcode
        ' Queried once for each event object, so every page of one document gets the same banner
        ' decision.
        mIsRegisteredVersion = Main.checkRegInfo()
        'SET STYLING



        Select Case mDocType
            ' Incoming and outgoing invoices use the invoice font, the same as any type not listed.
            Case typeOfDoc.incoming
                m_css = New css_general(My.Settings.InvoicesStylesFont)
            Case typeOfDoc.outgoing
                m_css = New css_general(My.Settings.InvoicesStylesFont)
            Case typeOfDoc.offert
                m_css = New css_general(My.Settings.myStyleFontOffert)
            Case typeOfDoc.order
                m_css = New css_general(My.Settings.myStyleFontOrder)
            Case typeOfDoc.deliverynote
                m_css = New css_general(My.Settings.myStyleFontDelNote)
            Case typeOfDoc.creditNote
                m_css = New css_general(My.Settings.myStyleFontCreditNote)
            Case typeOfDoc.workfiche
                m_css = New css_general(My.Settings.myStyleFontWorkfiche)
            Case Else
                m_css = New css_general(My.Settings.InvoicesStylesFont)
        End Select
        ' Duplex decides where the disclaimer goes. Single-sided, it is kept in mDisclaimerText
        ' and SetFooter prints it at the bottom of each page. Duplex, it moves to mBackSideText
        ' and setBackSideDisclaimer prints it on the back sides, which leaves the footer
        ' disclaimer empty.
        mPrintDuplex = printDuplex
        If mPrintDuplex = False Then
            mDisclaimerText = theDisclaimer
            mBackSideText = ""
        Else
            'only public printout is allowed (no disclaimer)
            mDisclaimerText = ""
            'disclaimer on backside
            mBackSideText = theDisclaimer
        End If
    End Sub

    ''' This method is called when the page has been completed.
    ''' At this point in time we need to process the 'headers' and 'footers'
    Public Sub OnCloseDocument(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document) Implements iTextSharp.text.pdf.IPdfPageEvent.OnCloseDocument
        ' Runs once after the last page, and whatever is drawn into moTemplate here appears in
        ' every footer that placed it. The code treats writer.PageNumber as one past the last
        ' page, so the count is PageNumber - 1. For example, PageNumber 4 at close writes 3.
        moTemplate.BeginText()
        moTemplate.SetFontAndSize(moBF, 8)
        If mPrintDuplex = False Then
            moTemplate.ShowText((writer.PageNumber - 1).ToString)
        Else
            ' Duplex counts sheets. With 5 pages written (PageNumber 6) the total is Ceiling(5 /
            ' 2) = 3, which matches the footers, where front page 5 is captioned as sheet 3.
            moTemplate.ShowText(CInt(Math.Ceiling((writer.PageNumber - 1) / 2)).ToString)
        End If
        moTemplate.EndText()
    End Sub

    ''' Main program flow. This is where we start shifting content.
    Public Sub OnEndPage(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document) Implements iTextSharp.text.pdf.IPdfPageEvent.OnEndPage
        ' Each page is drawn in this order: background marks on the under-content layer (banner,
        ' then duplicate mark), then the header, the footer and the barcode. viIsRegistered is
        ' True only when the version is unregistered and the document is not a duplicate, and True
        ' means the banner is drawn.
        Dim viIsRegistered As Boolean = False
        If Me.mIsRegisteredVersion = True Or Me.mIsDuplicate = True Then
            viIsRegistered = False
        Else
            viIsRegistered = True
        End If
        If viIsRegistered = True Then
            SetDemoVersion(writer, document)
        End If
        ' A duplicate gets only the duplicate mark, never the unregistered banner, because the
        ' test above excludes duplicates.
        If mIsDuplicate = True Then
            SetDuplicate(writer, document)
        End If
        If Me.mNoHeader = False Then
            SetHeader(writer, document)
        End If
        ' Footer selection: mEuroFooter True gives the older form, otherwise mNewEuroFooter True
        ' gives the new form, and both False gives SetFooter. Only SetFooter prints
        ' mDisclaimerText and the rule above the caption.
        If mEuroFooter = False Then
            If mNewEuroFooter = False Then
                SetFooter(writer, document)
            Else
                setEuroFooter(writer, document, True)
            End If
        Else
            setEuroFooter(writer, document, False)
        End If
        ' The barcode is tried at every page end, but SetAccountantBarcode itself limits it to
        ' page 1.
        If mUseAccountantBarcode = True Then
            SetAccountantBarcode(writer, document)
        End If
    End Sub
    ''' <summary>
    ''' Must run before any page ends, because it creates the font, captures DirectContent and
    ''' creates the template used by SetFooter, setEuroFooter and OnCloseDocument. Only
    ''' DocumentException and IOException are caught. They are logged through Main.err and not
    ''' rethrown, so the document goes on with these fields still unset.
    ''' </summary>
    Public Sub OnOpenDocument(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document) Implements iTextSharp.text.pdf.IPdfPageEvent.OnOpenDocument

        Try
            'need te create a footer template 
            moBF = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
            moCB = writer.DirectContent
            ' The total is later written at this template's origin in 8-point text, inside its 50
            ' by 50 point area.
            moTemplate = moCB.CreateTemplate(50, 50)

        Catch de As DocumentException
            Main.err.appendError(de, "PDF document exception")
        Catch ioe As IOException
            Main.err.appendError(ioe, "PDF I/O exception")
        End Try

    End Sub

    ''' <summary>
    ''' The remaining IPdfPageEvent members exist only to satisfy the interface and do nothing here.
    ''' </summary>
    Public Sub OnChapter(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single, ByVal title As iTextSharp.text.Paragraph) Implements iTextSharp.text.pdf.IPdfPageEvent.OnChapter

    End Sub

    Public Sub OnChapterEnd(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single) Implements iTextSharp.text.pdf.IPdfPageEvent.OnChapterEnd

    End Sub

    Public Sub OnGenericTag(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal rect As iTextSharp.text.Rectangle, ByVal text As String) Implements iTextSharp.text.pdf.IPdfPageEvent.OnGenericTag

    End Sub

    Public Sub OnParagraph(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single) Implements iTextSharp.text.pdf.IPdfPageEvent.OnParagraph

    End Sub

    Public Sub OnParagraphEnd(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single) Implements iTextSharp.text.pdf.IPdfPageEvent.OnParagraphEnd

    End Sub

    Public Sub OnSection(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single, ByVal depth As Integer, ByVal title As iTextSharp.text.Paragraph) Implements iTextSharp.text.pdf.IPdfPageEvent.OnSection

    End Sub

    Public Sub OnSectionEnd(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document, ByVal paragraphPosition As Single) Implements iTextSharp.text.pdf.IPdfPageEvent.OnSectionEnd

    End Sub

    'When in 'duplex mode', we print the disclaimer onthe backside.
    Public Sub OnStartPage(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document) Implements iTextSharp.text.pdf.IPdfPageEvent.OnStartPage
        ' Runs as each page begins. In duplex mode setBackSideDisclaimer runs first; on an even
        ' page it fills that page and calls NewPage, so this page start can end a page before the
        ' metadata below is set.
        Dim DocumentTypeText As String
        If mPrintDuplex = True Then
            setBackSideDisclaimer(writer, document)
        End If
        DocumentTypeText = ""
        ' Same type-to-label mapping as SetHeader. Unlisted types get an empty label, so the title
        ' and subject then carry only the fixed text and the number.
        Select Case Me.mDocType
            Case typeOfDoc.incoming
                DocumentTypeText = mMessages.translateEntry("<Invoice>")
            Case typeOfDoc.outgoing
                DocumentTypeText = mMessages.translateEntry("<Invoice>")
            Case typeOfDoc.offert
                DocumentTypeText = mMessages.translateEntry("<Offert>")
            Case typeOfDoc.order
                DocumentTypeText = mMessages.translateEntry("<Order>")
            Case typeOfDoc.deliverynote
                DocumentTypeText = mMessages.translateEntry("<Delivery note>")
            Case typeOfDoc.creditNote
                DocumentTypeText = mMessages.translateEntry("<Credit note>")
            Case typeOfDoc.workfiche
                DocumentTypeText = mMessages.translateEntry("<Workfiche>")
            Case Else
                DocumentTypeText = ""
        End Select
        'Set document info parameters
        With document
            ' Metadata is set at every page start with the same values. The title and subject
            ' combine the translated label with mDocNr, the keywords use the label only, and the
            ' author comes from the company name setting.
            .AddTitle("SimplyFact " & DocumentTypeText & " " & mDocNr)
            .AddSubject(DocumentTypeText & " " & mDocNr)
            .AddCreationDate()
            .AddProducer()
            .AddKeywords("SimplyFact " & DocumentTypeText)
            .AddAuthor(My.Settings.myCompanyName)
        End With
    End Sub
    ''' Add 'unregistered version' text if relevant
    Private Sub SetDemoVersion(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As Document)
        ' Builds a one-column table of 23 single-cell rows: the banner text, the version text
        ' built from the application version, and a blank cell, added in groups of three. Between
        ' groups the code changes the alignments of the first two cells, cycling the banner
        ' through centre, right and left and the version through right, left and centre. The last
        ' group stops after the version cell.
        Dim strData As String = "UNREGISTERED VERSION"
        Dim strAddress As String = "SimplyFact PRO version " & My.Application.Info.Version.ToString


        Dim viHeaderTable As PdfPTable = New PdfPTable(1)
        With viHeaderTable
            Dim col1 As New PdfPCell(New Phrase(strData, m_css.tBigBackgroundGrey))
            col1.Border = 0
            col1.HorizontalAlignment = Element.ALIGN_CENTER
            Dim col2 As New PdfPCell(New Phrase(strAddress, m_css.tBigBackgroundGrey))
            col2.Border = 0
            col2.HorizontalAlignment = Element.ALIGN_RIGHT
            Dim col3 As New PdfPCell(New Phrase(" ", m_css.tBigBackgroundGrey))
            col3.Border = 0
            col3.HorizontalAlignment = Element.ALIGN_CENTER
            .AddCell(col1)
            .AddCell(col2)
            .AddCell(col3)
            col1.HorizontalAlignment = Element.ALIGN_RIGHT
            col2.HorizontalAlignment = Element.ALIGN_LEFT
            .AddCell(col1)
            .AddCell(col2)
            .AddCell(col3)
            col1.HorizontalAlignment = Element.ALIGN_LEFT
            col2.HorizontalAlignment = Element.ALIGN_CENTER
            .AddCell(col1)
            .AddCell(col2)
            .AddCell(col3)
            col1.HorizontalAlignment = Element.ALIGN_CENTER
            col2.HorizontalAlignment = Element.ALIGN_RIGHT
            .AddCell(col1)
            .AddCell(col2)
            .AddCell(col3)
            col1.HorizontalAlignment = Element.ALIGN_RIGHT
            col2.HorizontalAlignment = Element.ALIGN_LEFT
            .AddCell(col1)
            .AddCell(col2)
            .AddCell(col3)
            col1.HorizontalAlignment = Element.ALIGN_LEFT
            col2.HorizontalAlignment = Element.ALIGN_CENTER
            .AddCell(col1)
            .AddCell(col2)
            .AddCell(col3)
            col1.HorizontalAlignment = Element.ALIGN_CENTER
            col2.HorizontalAlignment = Element.ALIGN_RIGHT
            .AddCell(col1)
            .AddCell(col2)
            .AddCell(col3)
            col1.HorizontalAlignment = Element.ALIGN_RIGHT
            col2.HorizontalAlignment = Element.ALIGN_LEFT
            .AddCell(col1)
            .AddCell(col2)

        End With
        ' The table is the page width minus 20 wide, with its top-left corner at x = 10 and 10
        ' points below the top edge. That leaves 10 points at the left, right and top.
        ' DirectContentUnder puts it beneath the page body.
        viHeaderTable.TotalWidth = oDocument.PageSize.Width - 20
        viHeaderTable.WriteSelectedRows(0, -1, 10, oDocument.PageSize.Height - 10, oWriter.DirectContentUnder)

    End Sub
    ''' <summary>
    ''' Uses the same placement and layer as the unregistered banner, with the translated duplicate
    ''' mark on the first of three rows and two blank rows below it.
    ''' </summary>
    Private Sub SetDuplicate(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As Document)
        Dim strData As String = mMessages.translateEntry("<DUPLICATE>")

        Dim viHeaderTable As PdfPTable = New PdfPTable(1)
        With viHeaderTable
            Dim col1 As New PdfPCell(New Phrase(strData, m_css.tBigBackgroundGrey))
            col1.Border = 0
            col1.HorizontalAlignment = Element.ALIGN_CENTER
            Dim col2 As New PdfPCell(New Phrase(" ", m_css.tBigBackgroundGrey))
            col2.Border = 0
            col2.HorizontalAlignment = Element.ALIGN_RIGHT
            Dim col3 As New PdfPCell(New Phrase(" ", m_css.tBigBackgroundGrey))
            col3.Border = 0
            col3.HorizontalAlignment = Element.ALIGN_CENTER
            .AddCell(col1)
            .AddCell(col2)
            .AddCell(col3)

        End With
        viHeaderTable.TotalWidth = oDocument.PageSize.Width - 20
        viHeaderTable.WriteSelectedRows(0, -1, 10, oDocument.PageSize.Height - 10, oWriter.DirectContentUnder)

    End Sub
    ''' <summary>
    ''' Only page 1 gets the barcode, and only when the image file named by the accountant_barcode
    ''' setting exists. Otherwise nothing is drawn and no error is raised.
    ''' </summary>
    Private Sub SetAccountantBarcode(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As Document)
        If oWriter.PageNumber = 1 Then
            If System.IO.File.Exists(My.Settings.accountant_barcode) = True Then
                Dim viBarcode As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(My.Settings.accountant_barcode)
                ' ScaleToFit keeps the image proportions inside the box given by the width and
                ' height settings, which CSng turns into point values.
                viBarcode.ScaleToFit(CSng(My.Settings.accountant_barcode_width), CSng(My.Settings.accountant_barcode_height))
                Dim viHeaderTable As PdfPTable = New PdfPTable(1)
                With viHeaderTable
                    Dim col As New PdfPCell(viBarcode)
                    col.Border = 0
                    col.HorizontalAlignment = Element.ALIGN_CENTER
                    .AddCell(col)
                    Dim col2 As New PdfPCell(New Phrase(" ", m_css.tBigBackgroundGrey))
                    col2.Border = 0
                    col2.HorizontalAlignment = Element.ALIGN_CENTER
                    .AddCell(col2)
                End With
                viHeaderTable.TotalWidth = oDocument.PageSize.Width - 20
                ' Centred in a one-column table with the same top-left anchor and under-content
                ' layer as the banners, followed by a blank grey row.
                viHeaderTable.WriteSelectedRows(0, -1, 10, oDocument.PageSize.Height - 10, oWriter.DirectContentUnder)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The header appears only from page 2 on, and page 1 is left to the body. Single-sided, every
    ''' later page gets it. Duplex, only odd pages 3, 5 and so on get it, so back sides stay bare.
    ''' It is a three-column row (empty cell, the document date as a long date in the current
    ''' culture, and the type label with the number) with a rule below it.
    ''' </summary>
    Private Sub SetHeader(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As Document)
        Dim relBold As Boolean = True
        Dim strDocType As String = ""
        Select Case mDocType
            Case typeOfDoc.incoming
                strDocType = mMessages.translateEntry("<Invoice>")
            Case typeOfDoc.outgoing
                strDocType = mMessages.translateEntry("<Invoice>")
            Case typeOfDoc.offert
                strDocType = mMessages.translateEntry("<Offert>")
            Case typeOfDoc.order
                strDocType = mMessages.translateEntry("<Order>")
            Case typeOfDoc.deliverynote
                strDocType = mMessages.translateEntry("<Delivery note>")
            Case typeOfDoc.creditNote
                strDocType = mMessages.translateEntry("<Credit note>")
            Case typeOfDoc.workfiche
                strDocType = mMessages.translateEntry("<Workfiche>")
            Case Else
                strDocType = ""
        End Select
        'define print
        If oWriter.PageNumber > 1 Then
            If Me.mPrintDuplex = False Then
                'no duplex ==> write header on every page
                Dim headerTable As PdfPTable = New PdfPTable(3)
                'first line: empty
                With headerTable
                    Dim col1 As New PdfPCell(New Phrase("", m_css.tSmall))
                    col1.Border = 0
                    col1.HorizontalAlignment = Element.ALIGN_CENTER
                    .AddCell(col1)
                    Dim col2 As New PdfPCell(New Phrase(mDocDate.ToLongDateString(), m_css.tSmall))
                    col2.Border = 0
                    col2.HorizontalAlignment = Element.ALIGN_CENTER
                    .AddCell(col2)
                    Dim col3 As New PdfPCell(New Phrase(strDocType & " : " & mDocNr, m_css.tSmall))
                    col3.Border = 0
                    col3.HorizontalAlignment = Element.ALIGN_CENTER
                    .AddCell(col3)
                End With
                headerTable.TotalWidth = oDocument.PageSize.Width - 20
                ' The header's top sits 15 points below the page edge. The rule 35 points below
                ' the edge runs from x = 30 to 40 points short of the right edge and is drawn on
                ' moCB, above the body.
                headerTable.WriteSelectedRows(0, -1, 10, oDocument.PageSize.Height - 15, oWriter.DirectContent)
                moCB.MoveTo(30, oDocument.PageSize.Height - 35)
                moCB.LineTo(oDocument.PageSize.Width - 40, oDocument.PageSize.Height - 35)
                moCB.Stroke()

            Else 'only every second line. 
                ' relBold is True, so this test holds whenever this branch is reached, and the
                ' odd-page test below does the actual selection.
                If mPrintDuplex = relBold Then
                    If oWriter.PageNumber Mod 2 <> 0 Then
                        Dim headerTable As PdfPTable = New PdfPTable(3)
                        'first line: empty
                        With headerTable
                            Dim col1 As New PdfPCell(New Phrase("", m_css.tSmall))
                            col1.Border = 0
                            col1.HorizontalAlignment = Element.ALIGN_CENTER
                            .AddCell(col1)
                            Dim col2 As New PdfPCell(New Phrase(mDocDate.ToLongDateString(), m_css.tSmall))
                            col2.Border = 0
                            col2.HorizontalAlignment = Element.ALIGN_CENTER
                            .AddCell(col2)
                            Dim col3 As New PdfPCell(New Phrase(strDocType & " : " & mDocNr, m_css.tSmall))
                            col3.Border = 0
                            col3.HorizontalAlignment = Element.ALIGN_CENTER
                            .AddCell(col3)
                        End With
                        headerTable.TotalWidth = oDocument.PageSize.Width - 20
                        headerTable.WriteSelectedRows(0, -1, 10, oDocument.PageSize.Height - 15, oWriter.DirectContent)
                        moCB.MoveTo(30, oDocument.PageSize.Height - 35)
                        moCB.LineTo(oDocument.PageSize.Width - 40, oDocument.PageSize.Height - 35)
                        moCB.Stroke()
                    End If
                End If
            End If
        Else
            'first page -> keep empty
        End If
    End Sub

    ''' <summary>
    ''' Draws the plain footer. Single-sided pages get the disclaimer table and a Page n of caption.
    ''' In duplex mode, odd pages get Page k of, with k counted in sheets, and even pages get Total
    ''' pages, with no disclaimer table. In every case the total itself comes from moTemplate,
    ''' placed right after the caption.
    ''' </summary>
    Private Sub SetFooter(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As Document)
        Dim pageNumberPrinter As Integer = oWriter.PageNumber
        Dim New_page_string As String
        Dim dblNumberLen As Single

        If mPrintDuplex = False Then 'new code to manage even and uneven pages (paper) for duplex/hpside printing
            Dim footerTable = New PdfPTable(1)
            'Disclaimer code
            With footerTable
                Dim colDisclaimer As New PdfPCell(New Phrase(mDisclaimerText, m_css.tSmall))
                colDisclaimer.Border = 0
                colDisclaimer.HorizontalAlignment = Element.ALIGN_CENTER
                .AddCell(colDisclaimer)
            End With
            'end disclaimer code
            footerTable.TotalWidth = oDocument.PageSize.Width - 20
            ' The disclaimer table's top edge is 100 points above the bottom of the page and the
            ' table spans the page minus 10 points on each side, so its text sits between that
            ' edge and the caption line at 30.
            footerTable.WriteSelectedRows(0, -1, 10, 100, oWriter.DirectContent)
            New_page_string = mMessages.translateEntry("<Page>") & " " & pageNumberPrinter & " " & mMessages.translateEntry("<of>") & " "
            ' The caption is measured in the same font and size used to show it, so the template
            ' starts right where the caption text ends.
            dblNumberLen = moBF.GetWidthPoint(New_page_string, 8)

        Else
            'duplex print
            New_page_string = ""
            ' Even pages carry only the total. In a 4-page duplex document, page 4 shows Total
            ' pages : 2, because OnCloseDocument writes Ceiling(4 / 2).
            If pageNumberPrinter Mod 2 = 0 Then
                New_page_string = mMessages.translateEntry("<Total pages>") & " : "
                dblNumberLen = moBF.GetWidthPoint(New_page_string, 8)

            Else

                ' Fronts are numbered by sheet: page 1 gives CInt(0.5 + 0.5) = 1, page 3 gives
                ' CInt(1.5 + 0.5) = 2 and page 5 gives 3. For odd pages the sum is always a whole
                ' number, so CInt does no rounding.
                pageNumberPrinter = CInt((pageNumberPrinter / 2) + 0.5)
                New_page_string = mMessages.translateEntry("<Page>") & " " & pageNumberPrinter & " " & mMessages.translateEntry("<of>") & " "
                dblNumberLen = moBF.GetWidthPoint(New_page_string, 8)

            End If
        End If

        ' The caption starts 90 points from the right edge with its baseline at 30, below the rule
        ' at 40. On a 595-point-wide page that is x = 505, and a caption 40 points wide puts the
        ' template at x = 545.
        moCB.BeginText()
        moCB.SetFontAndSize(moBF, 8)
        'if doc has more than 1 page, you need to change new_page_string
        moCB.SetTextMatrix(oDocument.PageSize.Width - 90, 30)
        moCB.ShowText(New_page_string)
        moCB.EndText()
        moCB.AddTemplate(moTemplate, oDocument.PageSize.Width - 90 + dblNumberLen, 30)

        moCB.BeginText()
        moCB.SetFontAndSize(moBF, 8)
        moCB.SetTextMatrix(280, 820)
        moCB.EndText()
        ' The rule above the caption runs from x = 30 to 40 points short of the right edge,
        ' matching the header rule's span.
        moCB.MoveTo(30, 40)
        moCB.LineTo(oDocument.PageSize.Width - 40, 40)
        moCB.Stroke()

    End Sub

    ''' <summary>
    ''' Draws a footer with a euro form table on page 1, which is a front in both modes; page 1's
    ''' caption reads 1 / followed by the total. Other pages get the same captions as SetFooter, but
    ''' no disclaimer table and no rule. useNewForm chooses setNewEuroForm over setEuroForm and also
    ''' changes where the table is placed.
    ''' </summary>
    Private Sub setEuroFooter(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As Document, ByVal useNewForm As Boolean)
        Dim strData As String = ""
        Dim pageNumberPrinter As Integer
        pageNumberPrinter = oWriter.PageNumber

        Dim dblNumberLen As Single

        If mPrintDuplex = False Then
            If pageNumberPrinter = 1 Then
                Dim euroTable As PdfPTable
                If useNewForm = False Then
                    euroTable = setEuroForm()
                Else
                    euroTable = setNewEuroForm()
                End If
                '# setup final footer
                If useNewForm = True Then
                    euroTable.TotalWidth = oDocument.PageSize.Width - 8
                    ' The new form spans the page minus 8 points, with its top at 220 points plus
                    ' myEuroFormVerticalOffset. An offset of 15 puts the top at 235, so a positive
                    ' offset moves the whole form up. The older form spans the page minus 20
                    ' points with its top fixed at 200.
                    euroTable.WriteSelectedRows(0, -1, 10, 220 + My.Settings.myEuroFormVerticalOffset, oWriter.DirectContent)
                Else
                    euroTable.TotalWidth = oDocument.PageSize.Width - 20
                    euroTable.WriteSelectedRows(0, -1, 10, 200, oWriter.DirectContent)
                End If
                ' On page 1 the caption is only the number and a slash, for example 1 / followed
                ' by the template's total, which is shorter than the Page n of caption used on
                ' other pages.
                strData = pageNumberPrinter & " / "
                dblNumberLen = moBF.GetWidthPoint(strData, 8)
            Else
                strData = mMessages.translateEntry("<Page>") & " " & pageNumberPrinter & " " & mMessages.translateEntry("<of>") & " "
                dblNumberLen = moBF.GetWidthPoint(strData, 8)
            End If
        Else
            ' The duplex branch follows SetFooter: even pages show the total and odd pages a sheet
            ' number. Page 1 is tested before the sheet arithmetic so that it gets the form; its
            ' sheet number would be 1 as well.
            If pageNumberPrinter Mod 2 = 0 Then
                strData = mMessages.translateEntry("<Total pages>") & " : "
                dblNumberLen = moBF.GetWidthPoint(strData, 8)
            Else
                If pageNumberPrinter = 1 Then
                    'first page has the euroform
                    Dim euroTable As PdfPTable
                    If useNewForm = False Then
                        euroTable = setEuroForm()
                    Else
                        euroTable = setNewEuroForm()
                    End If
                    '# setup final footer
                    If useNewForm = True Then
                        euroTable.TotalWidth = oDocument.PageSize.Width - 8
                        euroTable.WriteSelectedRows(0, -1, 10, 220 + My.Settings.myEuroFormVerticalOffset, oWriter.DirectContent)
                    Else
                        euroTable.TotalWidth = oDocument.PageSize.Width - 20
                        euroTable.WriteSelectedRows(0, -1, 10, 200, oWriter.DirectContent)
                    End If
                    strData = pageNumberPrinter & " / "
                    dblNumberLen = moBF.GetWidthPoint(strData, 8)
                Else
                    pageNumberPrinter = CInt((pageNumberPrinter / 2) + 0.5)
                    strData = mMessages.translateEntry("<Page>") & " " & pageNumberPrinter & " " & mMessages.translateEntry("<of>") & " "
                    dblNumberLen = moBF.GetWidthPoint(strData, 8)
                End If
            End If

        End If

        ' Caption and template use the same position as in SetFooter, so the total lines up the
        ' same way whichever footer is chosen.
        moCB.BeginText()
        moCB.SetFontAndSize(moBF, 8)

        'if doc has more than 1 page, you need to change new_page_string
        moCB.SetTextMatrix(oDocument.PageSize.Width - 90, 30)
        moCB.ShowText(strData)
        moCB.EndText()
        moCB.AddTemplate(moTemplate, oDocument.PageSize.Width - 90 + dblNumberLen, 30)

        moCB.BeginText()
        moCB.SetFontAndSize(moBF, 8)
        moCB.SetTextMatrix(280, 820)
        moCB.EndText()

    End Sub

    ''' <summary>
    ''' Called at the start of each page in duplex mode. An even page gets the translated disclaimer
    ''' heading in tMediumBold, centred, then the disclaimer text in tSmall, left aligned, and
    ''' NewPage then ends it. An odd page only sets the margins for the page that follows.
    ''' </summary>
    Private Sub setBackSideDisclaimer(ByVal oWriter As iTextSharp.text.pdf.PdfWriter, ByVal oDocument As Document)
        'reset margin so text can go to the end
        If oWriter.PageNumber Mod 2 = 0 Then
            'margins set here apply from the next page on, which is a front side
            oDocument.SetMargins(40, 40, 40, 40)
            Dim txtDisclaimer As New Chunk(mMessages.translateEntry("<Disclaimer>"), m_css.tMediumBold)
            Dim paragDisclaimer As New Paragraph
            paragDisclaimer.Add(txtDisclaimer)
            paragDisclaimer.Alignment = Element.ALIGN_CENTER
            Dim txtBackSideText As New Chunk(mBackSideText, m_css.tSmall)
            Dim paragBackSideText As New Paragraph
            paragBackSideText.Add(txtBackSideText)
            paragBackSideText.Alignment = Element.ALIGN_LEFT
            oDocument.Add(paragDisclaimer)
            oDocument.Add(paragBackSideText)
            ' Ends the page that holds the disclaimer, so body content goes on from the next odd
            ' page. That page end still raises OnEndPage, so this page also gets the Total pages
            ' footer.
            oDocument.NewPage()
        Else
            ' Odd pages are the fronts; margins set here apply to the next page, a back side,
            ' which uses zero side margins and a wider bottom.
            oDocument.SetMargins(0, 0, 40, 120)
        End If

    End Sub

    ''' <summary>
    ''' Builds the older euro form as a table of three equal columns, 150 each, filled with PdfPRow
    ''' objects added to Rows instead of through AddCell. Each content row is followed by the shared
    ''' viEmptyRow as spacing, three times in most places and twice at the end. Rows, top to bottom:
    ''' amount, bank account, names, streets, zip and city, communication, and a blank row.
    ''' </summary>
    Private Function setEuroForm() As PdfPTable
        Dim viEuroTable As PdfPTable
        If mDocObject Is Nothing Then
            viEuroTable = New PdfPTable(1)
            With viEuroTable
                Dim viEmptyCell1 As New PdfPCell(New Phrase(mMessages.translateEntry("<no data found>"), m_css.ftSmall))
                viEmptyCell1.Border = 0
                viEmptyCell1.HorizontalAlignment = Element.ALIGN_CENTER
                .AddCell(viEmptyCell1)
            End With
            Return viEuroTable
        End If
        Dim columnWidths As Single() = New Single(2) {150.0F, 150.0F, 150.0F}
        viEuroTable = New PdfPTable(columnWidths)
        Dim viEmptyCell As New PdfPCell(New Phrase(" ", m_css.ftMedium))
        viEmptyCell.Border = 0
        Dim viEmptyRowCells As PdfPCell() = {viEmptyCell}
        Dim viEmptyRow As New PdfPRow(viEmptyRowCells)
        With viEuroTable
            'company name and invoice
            Dim iInstuctionDecLeft As Integer = 0
            Dim iInstuctionDecRight As Integer = 0
            If mIsReminder = True Then
                ' The amount is split into whole units and hundredths. For 123.45, the floor gives
                ' 123 and Round(0.45, 2) * 100 gives 45, printed as 123  ,  45; ToString("00")
                ' turns 5 into 05. For a reminder the reminder total is added before the split, so
                ' 100.00 + 7.50 shows 107  ,  50.
                iInstuctionDecLeft = CInt(Math.Floor(mDocObject.out_Invoice.InvoiceTotalAll + mDocObject.out_Invoice.InvoiceReminderTotal))
                iInstuctionDecRight = CInt(Math.Round(((mDocObject.out_Invoice.InvoiceTotalAll + mDocObject.out_Invoice.InvoiceReminderTotal) - iInstuctionDecLeft), 2) * 100)
            Else
                iInstuctionDecLeft = CInt(Math.Floor(mDocObject.out_Invoice.InvoiceTotalAll))
                iInstuctionDecRight = CInt(Math.Round((mDocObject.out_Invoice.InvoiceTotalAll - iInstuctionDecLeft), 2) * 100)
            End If
            Dim viCompNameInv As New PdfPCell(New Phrase(iInstuctionDecLeft.ToString & "  ,  " & iInstuctionDecRight.ToString("00"), m_css.ftMedium))
            viCompNameInv.Border = 0
            viCompNameInv.HorizontalAlignment = Element.ALIGN_CENTER
            Dim viCompNameInvEmpty As New PdfPCell(New Phrase("", m_css.ftMedium))
            viCompNameInvEmpty.Border = 0
            viCompNameInvEmpty.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCompNameInv2 As New PdfPCell(New Phrase(iInstuctionDecLeft.ToString & "  ,  " & iInstuctionDecRight.ToString("00"), m_css.ftMedium))
            viCompNameInv2.Border = 0
            viCompNameInv2.HorizontalAlignment = Element.ALIGN_CENTER
            ' The amount appears in both the first and third columns, with the middle column left
            ' empty.
            Dim iCompNameInvCells As PdfPCell() = {viCompNameInv, viCompNameInvEmpty, viCompNameInv2}
            Dim iCompNameInvRow As New PdfPRow(iCompNameInvCells)
            .Rows.Add(iCompNameInvRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)

            'bank account number
            Dim viBankAccInv1 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viBankAccInv1.Border = 0
            viBankAccInv1.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viBankAccInv2 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viBankAccInv2.Border = 0
            viBankAccInv2.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viBankAccInv3 As New PdfPCell(New Phrase(mDocObject.bankAccount.ToUpper, m_css.ftMedium))
            viBankAccInv3.Border = 0
            viBankAccInv3.HorizontalAlignment = Element.ALIGN_LEFT
            Dim iBankAccInv1Cells As PdfPCell() = {viBankAccInv1, viBankAccInv2, viBankAccInv3}
            Dim iBankAccInvRow As New PdfPRow(iBankAccInv1Cells)
            .Rows.Add(iBankAccInvRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)

            'customer name
            Dim viCustNameInv1 As New PdfPCell(New Phrase(mDocObject.bankAccount.ToUpper, m_css.ftMedium))
            viCustNameInv1.Border = 0
            viCustNameInv1.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustNameInv2 As New PdfPCell(New Phrase(mDocObject.out_Invoice.completeCustomer.name.ToUpper, m_css.ftMedium))
            viCustNameInv2.Border = 0
            viCustNameInv2.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustNameInv3 As New PdfPCell(New Phrase(mDocObject.compName.ToUpper, m_css.ftMedium))
            viCustNameInv3.Border = 0
            viCustNameInv3.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustNameInvCells As PdfPCell() = {viCustNameInv1, viCustNameInv2, viCustNameInv3}
            Dim viCustNameInvRow As New PdfPRow(viCustNameInvCells)
            .Rows.Add(viCustNameInvRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)

            'adress street
            Dim viCustStreetInv1 As New PdfPCell(New Phrase(mDocObject.compName.ToUpper, m_css.ftMedium))
            viCustStreetInv1.Border = 0
            viCustStreetInv1.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustStreetInv2 As New PdfPCell(New Phrase(mDocObject.out_Invoice.completeCustomer.adressStreet.ToUpper, m_css.ftMedium))
            viCustStreetInv2.Border = 0
            viCustStreetInv2.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustStreetInv3 As New PdfPCell(New Phrase(mDocObject.adressStreet.ToUpper, m_css.ftMedium))
            viCustStreetInv3.Border = 0
            viCustStreetInv3.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustStreetInvcells As PdfPCell() = {viCustStreetInv1, viCustStreetInv2, viCustStreetInv3}
            Dim viCustStreetInvRow As New PdfPRow(viCustStreetInvcells)
            .Rows.Add(viCustStreetInvRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)

            'adress zip&city
            Dim viCustZipCityInv As New PdfPCell(New Phrase(mDocObject.adressZip.ToUpper & " " & mDocObject.adressCity.ToUpper, m_css.ftMedium))
            viCustZipCityInv.Border = 0
            viCustZipCityInv.HorizontalAlignment = Element.ALIGN_LEFT
            ' The middle and third columns are built as country code, hyphen, zip, space and city,
            ' all upper-cased, while the first column has only zip and city. None of these members
            ' may be Nothing, since ToUpper is called on each.
            Dim viCustZipCityInv2 As New PdfPCell(New Phrase(mDocObject.out_Invoice.completeCustomer.adressCountry.code.ToUpper & "-" & mDocObject.out_Invoice.completeCustomer.adressZip.ToUpper & " " & mDocObject.out_Invoice.completeCustomer.adressCity.ToUpper, m_css.ftMedium))
            viCustZipCityInv2.Border = 0
            viCustZipCityInv2.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustZipCityInv3 As New PdfPCell(New Phrase(mDocObject.adressCountry.code.ToUpper & "-" & mDocObject.adressZip.ToUpper & " " & mDocObject.adressCity.ToUpper, m_css.ftMedium))
            viCustZipCityInv3.Border = 0
            viCustZipCityInv3.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustZipCityInvcells As PdfPCell() = {viCustZipCityInv, viCustZipCityInv2, viCustZipCityInv3}
            Dim viCustZipCityInvRow As New PdfPRow(viCustZipCityInvcells)
            .Rows.Add(viCustZipCityInvRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)

            'communication line
            If My.Settings.myEuroFormSetIdAsRemark = True Then
                ' A setting chooses the communication: the invoice number as text, or the
                ' upper-cased remark. The middle column wraps it in +++ on both sides, so invoice
                ' number 42 becomes +++42+++.
                toUseRemarkOnEuroForm = CStr(mDocObject.out_Invoice.invoice_nr)
            Else
                toUseRemarkOnEuroForm = mDocObject.out_Invoice.remark.ToUpper
            End If
            Dim viCommunicationInv As New PdfPCell(New Phrase(toUseRemarkOnEuroForm, m_css.ftMedium))
            viCommunicationInv.Border = 0
            viCommunicationInv.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCommunicationInv2 As New PdfPCell(New Phrase("+++" & toUseRemarkOnEuroForm & "+++", m_css.ftMedium))
            viCommunicationInv2.Border = 0
            viCommunicationInv2.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCommunicationInv3 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viCommunicationInv3.Border = 0
            viCommunicationInv3.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCommunicationInvcells As PdfPCell() = {viCommunicationInv, viCommunicationInv2, viCommunicationInv3}
            Dim viCommunicationInvRow As New PdfPRow(viCommunicationInvcells)
            .Rows.Add(viCommunicationInvRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)

            'one more empty line
            Dim viEmptyInv As New PdfPCell(New Phrase("", m_css.ftMedium))
            viEmptyInv.Border = 0
            viEmptyInv.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viEmptyInv2 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viEmptyInv2.Border = 0
            viEmptyInv2.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viEmptyInv3 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viEmptyInv3.Border = 0
            viEmptyInv3.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viEmptyInvCells As PdfPCell() = {viEmptyInv, viEmptyInv2, viEmptyInv3}
            Dim iEmptyInvRow As New PdfPRow(viEmptyInvCells)
            .Rows.Add(iEmptyInvRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)
        End With
        Return viEuroTable
    End Function


    ''' <summary>
    ''' Builds the newer euro form with four columns whose relative widths always add up to 440,
    ''' because the margin settings only move width from the second column into the first and the
    ''' last. A left margin of 10 and a right margin of 5 give 75, 285, 72 and 8. The content sits
    ''' in the second column (customer, bank, company, communication) and the third column (amount).
    ''' </summary>
    Private Function setNewEuroForm() As PdfPTable
        Dim viEuroTable As PdfPTable
        If mDocObject Is Nothing Then
            viEuroTable = New PdfPTable(1)
            With viEuroTable
                Dim viEmptyCell1 As New PdfPCell(New Phrase(mMessages.translateEntry("<no data found>"), m_css.ftSmall))
                viEmptyCell1.Border = 0
                viEmptyCell1.HorizontalAlignment = Element.ALIGN_CENTER
                .AddCell(viEmptyCell1)
            End With
            Return viEuroTable
        End If
        Dim iOffsetLeft As Integer = My.Settings.myEuroFormLeftMargin
        Dim iOffsetRight As Integer = My.Settings.myEuroFormRightMargin
        Dim columnWidths As Single() = New Single(3) {65.0F + iOffsetLeft, 300.0F - iOffsetLeft - iOffsetRight, 72.0F, 3.0F + iOffsetRight}
        viEuroTable = New PdfPTable(columnWidths)
        ' The empty-row variants differ only in font or leading. Each is a single-cell row object,
        ' and some are added more than once.
        Dim viEmptyCell As New PdfPCell(New Phrase(" ", m_css.ftSmall))
        viEmptyCell.Border = 0
        Dim viEmptyRowCells As PdfPCell() = {viEmptyCell}
        Dim viEmptyRow As New PdfPRow(viEmptyRowCells)
        Dim viEmptyCell4 As New PdfPCell(New Phrase(" ", m_css.ftHalf4Small))
        viEmptyCell4.Border = 0
        Dim viEmptyRowCells4 As PdfPCell() = {viEmptyCell4}
        Dim viEmptyRow4 As New PdfPRow(viEmptyRowCells4)
        Dim viEmptyCell5 As New PdfPCell(New Phrase(" ", m_css.ftHalf5Small))
        viEmptyCell5.Border = 0
        Dim viEmptyRowCells5 As PdfPCell() = {viEmptyCell5}
        Dim viEmptyRow5 As New PdfPRow(viEmptyRowCells5)
        Dim viEmptyCell6 As New PdfPCell(New Phrase(" ", m_css.ftHalf6Small))
        viEmptyCell6.Border = 0
        Dim viEmptyRowCells6 As PdfPCell() = {viEmptyCell6}
        Dim viEmptyRow6 As New PdfPRow(viEmptyRowCells6)
        Dim viEmptyCell7 As New PdfPCell(New Phrase(" ", m_css.ftHalf7Small))
        viEmptyCell7.Border = 0
        Dim viEmptyRowCells7 As PdfPCell() = {viEmptyCell7}
        Dim viEmptyRow7 As New PdfPRow(viEmptyRowCells7)
        Dim viEmptyCellBig As New PdfPCell(New Phrase(" ", m_css.ftSmall))
        viEmptyCellBig.Border = 0
        ' SetLeading(fixed, multiplied) sets the line height to fixed plus multiplied times the
        ' font size. 20 + 1.2 times the size makes this the tallest gap, placed before the
        ' communication line, and the 8 + 1.0 row below gives the small gap under the IBAN.
        viEmptyCellBig.SetLeading(20.0F, 1.2F)
        Dim viEmptyRowCellsBig As PdfPCell() = {viEmptyCellBig}
        Dim viEmptyRowBig As New PdfPRow(viEmptyRowCellsBig)
        Dim viEmptyCellmin As New PdfPCell(New Phrase(" ", m_css.ftSmall))
        viEmptyCellmin.Border = 0
        viEmptyCellmin.SetLeading(8.0F, 1.0F)
        Dim viEmptyRowCellsmin As PdfPCell() = {viEmptyCellmin}
        Dim viEmptyRowmin As New PdfPRow(viEmptyRowCellsmin)


        With viEuroTable
            'company name and invoice
            Dim viCompNameInv As New PdfPCell(New Phrase("", m_css.ftMedium))
            viCompNameInv.Border = 0
            viCompNameInv.HorizontalAlignment = Element.ALIGN_LEFT
            Dim iInstuctionDecLeft As Integer = 0
            Dim iInstuctionDecRight As Integer = 0
            If mIsReminder = True Then
                iInstuctionDecLeft = CInt(Math.Floor(mDocObject.out_Invoice.InvoiceTotalAll + mDocObject.out_Invoice.InvoiceReminderTotal))
                iInstuctionDecRight = CInt(Math.Round(((mDocObject.out_Invoice.InvoiceTotalAll + mDocObject.out_Invoice.InvoiceReminderTotal) - iInstuctionDecLeft), 2) * 100)
            Else
                iInstuctionDecLeft = CInt(Math.Floor(mDocObject.out_Invoice.InvoiceTotalAll))
                iInstuctionDecRight = CInt(Math.Round((mDocObject.out_Invoice.InvoiceTotalAll - iInstuctionDecLeft), 2) * 100)
            End If
            ' The amount is split the same way as in setEuroForm, but wrapped in plus signs, for
            ' example +123  ,  45+, and right-aligned in the 72-wide third column with a 1-point
            ' leading.
            Dim viCompNameInv2 As New PdfPCell(New Phrase("+" & iInstuctionDecLeft.ToString & "  ,  " & iInstuctionDecRight.ToString("00") & "+", m_css.ftMedium))
            viCompNameInv2.Border = 0
            viCompNameInv2.HorizontalAlignment = Element.ALIGN_RIGHT
            viCompNameInv2.SetLeading(1.0F, 0.0F)
            Dim iCompNameInvCells As PdfPCell() = {viCompNameInv, viEmptyCell, viCompNameInv2, viEmptyCell}
            Dim iCompNameInvRow As New PdfPRow(iCompNameInvCells)
            .Rows.Add(iCompNameInvRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow)
            .Rows.Add(viEmptyRow6)

            'bank account number
            Dim viBankAccInv1 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viBankAccInv1.Border = 0
            viBankAccInv1.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viBankAccInv2 As New PdfPCell(New Phrase(" ", m_css.ftMedium))
            viBankAccInv2.Border = 0
            viBankAccInv2.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viBankAccInvCells As PdfPCell() = {viBankAccInv1, viBankAccInv2, viBankAccInv1}
            Dim viBankAccInvRow As New PdfPRow(viBankAccInvCells)
            .Rows.Add(viBankAccInvRow)

            'customer name
            Dim viCustNameInv1 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viCustNameInv1.Border = 0

            viCustNameInv1.HorizontalAlignment = Element.ALIGN_LEFT
            ' The customer name, street and code-zip-city rows follow in the second column, each
            ' with a 1-point leading and empty cells in the other columns.
            Dim viCustNameInv2 As New PdfPCell(New Phrase(mDocObject.out_Invoice.completeCustomer.name.ToUpper, m_css.ftMedium))
            viCustNameInv2.Border = 0

            viCustNameInv2.HorizontalAlignment = Element.ALIGN_LEFT
            viCustNameInv2.SetLeading(1.0F, 0.0F)
            Dim viCustNameInv21 As New PdfPCell(New Phrase("T", m_css.ftMedium))
            viCustNameInv21.Border = 0
            viCustNameInv21.HorizontalAlignment = Element.ALIGN_RIGHT
            Dim viCustNameInvCells As PdfPCell() = {viCustNameInv1, viCustNameInv2, viEmptyCell, viEmptyCell}
            Dim viCustNameInvRow As New PdfPRow(viCustNameInvCells)
            .Rows.Add(viCustNameInvRow)

            '# company name and adress 
            'adress street
            Dim viCustStreetInv1 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viCustStreetInv1.Border = 0
            viCustStreetInv1.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustStreetInv2 As New PdfPCell(New Phrase(mDocObject.out_Invoice.completeCustomer.adressStreet.ToUpper, m_css.ftMedium))
            viCustStreetInv2.Border = 0
            viCustStreetInv2.HorizontalAlignment = Element.ALIGN_LEFT
            viCustStreetInv2.SetLeading(1.0F, 0.0F)
            Dim viCustStreetInvcells As PdfPCell() = {viCustStreetInv1, viCustStreetInv2, viEmptyCell, viEmptyCell}
            Dim viCustStreetInvRow As New PdfPRow(viCustStreetInvcells)
            .Rows.Add(viCustStreetInvRow)

            'adress zip&city
            Dim viCustZipCityInv As New PdfPCell(New Phrase("", m_css.ftMedium))
            viCustZipCityInv.Border = 0
            viCustZipCityInv.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viCustZipCityInv2 As New PdfPCell(New Phrase(mDocObject.out_Invoice.completeCustomer.adressCountry.code.ToUpper & "-" & mDocObject.out_Invoice.completeCustomer.adressZip.ToUpper & " " & mDocObject.out_Invoice.completeCustomer.adressCity.ToUpper, m_css.ftMedium))
            viCustZipCityInv2.Border = 0
            viCustZipCityInv2.HorizontalAlignment = Element.ALIGN_LEFT
            viCustZipCityInv2.SetLeading(1.0F, 0.0F)
            Dim viCustZipCityInvcells As PdfPCell() = {viCustZipCityInv, viCustZipCityInv2, viEmptyCell, viEmptyCell}
            Dim viCustZipCityInvRow As New PdfPRow(viCustZipCityInvcells)
            .Rows.Add(viCustZipCityInvRow)

            'IBAN
            Dim viIbanInv As New PdfPCell(New Phrase("", m_css.ftMedium))
            viIbanInv.Border = 0
            viIbanInv.HorizontalAlignment = Element.ALIGN_LEFT

            ' IBAN and BIC are upper-cased from mDocObject.bankIban and bankBank.bic, with
            ' leadings of 4 and 5 points plus the font size. A short empty row separates them.
            Dim viIbanInv2 As New PdfPCell(New Phrase(mDocObject.bankIban.ToUpper(), m_css.ftMedium))
            viIbanInv2.Border = 0
            viIbanInv2.HorizontalAlignment = Element.ALIGN_LEFT
            viIbanInv2.SetLeading(4.0F, 1.0F)
            Dim viIbanInvcells As PdfPCell() = {viIbanInv, viIbanInv2, viEmptyCell, viEmptyCell}
            Dim viIbanInvRow As New PdfPRow(viIbanInvcells)
            .Rows.Add(viIbanInvRow)
            .Rows.Add(viEmptyRowmin)

            'BIC
            Dim viEmptyInv As New PdfPCell(New Phrase(" ", m_css.ftMedium))
            viEmptyInv.Border = 0
            viEmptyInv.HorizontalAlignment = Element.ALIGN_LEFT

            Dim viEmptyInv2 As New PdfPCell(New Phrase(mDocObject.bankBank.bic.ToUpper(), m_css.ftMedium))
            viEmptyInv2.Border = 0
            viEmptyInv2.HorizontalAlignment = Element.ALIGN_LEFT
            viEmptyInv2.SetLeading(5.0F, 1.0F)
            Dim viEmptyInvCells As PdfPCell() = {viEmptyInv, viEmptyInv2, viEmptyCell, viEmptyCell}
            Dim viEmptyInvRow As New PdfPRow(viEmptyInvCells)
            .Rows.Add(viEmptyInvRow)
            .Rows.Add(viEmptyRow)

            'adress account receipt
            Dim viAdressInvRecapInv As New PdfPCell(New Phrase("", m_css.ftMedium))
            viAdressInvRecapInv.Border = 0
            viAdressInvRecapInv.HorizontalAlignment = Element.ALIGN_LEFT

            ' The company's own name, street and code-zip-city use a leading of 0.8 times the font
            ' size with no fixed part, which is tighter than the single line spacing of the other
            ' rows.
            Dim viAdressInvRecap As New PdfPCell(New Phrase(mDocObject.compName.ToUpper(), m_css.ftMedium))
            viAdressInvRecap.Border = 0
            viAdressInvRecap.SetLeading(0.0F, 0.8F)
            viAdressInvRecap.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viAdressInvRecapInvcells As PdfPCell() = {viAdressInvRecapInv, viAdressInvRecap, viEmptyCell, viEmptyCell}
            Dim viAdressInvRecapInvRow As New PdfPRow(viAdressInvRecapInvcells)
            .Rows.Add(viAdressInvRecapInvRow)

            Dim viAdressInvRecapInv4 As New PdfPCell(New Phrase("", m_css.ftMedium))
            viAdressInvRecapInv4.Border = 0
            viAdressInvRecapInv4.HorizontalAlignment = Element.ALIGN_LEFT

            Dim viAdressInvRecap4 As New PdfPCell(New Phrase(mDocObject.adressStreet.ToUpper, m_css.ftMedium))
            viAdressInvRecap4.Border = 0
            viAdressInvRecap4.SetLeading(0.0F, 0.8F)
            viAdressInvRecap4.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viAdressInvRecap4cells As PdfPCell() = {viAdressInvRecapInv4, viAdressInvRecap4, viEmptyCell, viEmptyCell}
            Dim viAdressInvRecap4Row As New PdfPRow(viAdressInvRecap4cells)
            .Rows.Add(viAdressInvRecap4Row)

            Dim viAdressInvRecapInvZIP As New PdfPCell(New Phrase("", m_css.ftMedium))
            viAdressInvRecapInvZIP.Border = 0
            viAdressInvRecapInvZIP.HorizontalAlignment = Element.ALIGN_LEFT

            Dim viAdressInvRecapZIP As New PdfPCell(New Phrase(mDocObject.adressCountry.code.ToUpper & "-" & mDocObject.adressZip.ToUpper & " " & mDocObject.adressCity.ToUpper, m_css.ftMedium))
            viAdressInvRecapZIP.Border = 0
            viAdressInvRecapZIP.SetLeading(0.0F, 0.8F)
            viAdressInvRecapZIP.HorizontalAlignment = Element.ALIGN_LEFT
            Dim viAdressInvRecapInvZIPcells As PdfPCell() = {viAdressInvRecapInvZIP, viAdressInvRecapZIP, viEmptyCell, viEmptyCell}
            Dim viAdressInvRecapZIPRow As New PdfPRow(viAdressInvRecapInvZIPcells)
            .Rows.Add(viAdressInvRecapZIPRow)

            .Rows.Add(viEmptyRowBig)

            'communication line
            Dim viEmptyInvInstr As New PdfPCell(New Phrase("", m_css.ftMedium))
            viEmptyInvInstr.Border = 0
            viEmptyInvInstr.HorizontalAlignment = Element.ALIGN_LEFT

            ' The communication text is chosen the same way as in setEuroForm. Here the invoice's
            ' useRemark decides whether it is printed; when it is False, a single # is printed
            ' instead.
            If My.Settings.myEuroFormSetIdAsRemark = True Then
                toUseRemarkOnEuroForm = CStr(mDocObject.out_Invoice.invoice_nr)
            Else
                toUseRemarkOnEuroForm = mDocObject.out_Invoice.remark.ToUpper
            End If
            Dim viCommunicationInv2 As PdfPCell
            If mDocObject.out_Invoice.useRemark = True Then
                viCommunicationInv2 = New PdfPCell(New Phrase(toUseRemarkOnEuroForm, m_css.ftMedium))
            Else
                viCommunicationInv2 = New PdfPCell(New Phrase("#", m_css.ftMedium))
            End If
            viCommunicationInv2.Border = 0
            viCommunicationInv2.HorizontalAlignment = Element.ALIGN_LEFT
            viCommunicationInv2.SetLeading(5.0F, 1.0F)
            Dim viCommunicationInvcells As PdfPCell() = {viEmptyInvInstr, viCommunicationInv2, viEmptyCell, viEmptyCell}
            Dim viCommunicationInvRow As New PdfPRow(viCommunicationInvcells)
            .Rows.Add(viCommunicationInvRow)
        End With
        Return viEuroTable
    End Function
End Class
