' Gives the outgoing-invoices form its list of colour-coded status marks, its grid filters and its
' batch PDF creation and printing. The mark list is rebuilt from saved marks or from a default
' paid, unpaid and unpaid-expired set. It is bound to toMarkSelection and written out through
' mc_serializer. Filtering refills Out_CompleteInvoicesView through its table adapter, narrows it
' by bookyear dates or by customer, then adds the paid/unpaid checkboxes to the binding source
' filter before setAllMarked runs. PDF creation walks either the sorted small objects or the
' selected grid rows and reports progress through Invoke, while CombineMultiplePDFs merges files,
' their bookmarks and their forms into one file and sends it to the shell print verb.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class f86_Current_OutgoingInvoices
    Inherits Form


    'checks if item already added to markedItems list to avoid duplicates
    Private Function checkMarkablePresence(ByVal whichSavedMarked As s_MarkableItem(), ByVal whichToCompare As String) As Boolean
        Dim found As Boolean = False
        Dim count As Integer = 0
        ' Any exception while reading a slot is swallowed and the scan moves on, so a bad slot
        ' counts as no match instead of aborting the check; the first ItemValue equal to
        ' whichToCompare ends the scan with True.
        For count = 0 To whichSavedMarked.GetUpperBound(0)
            Try
                If whichSavedMarked(count).ItemValue = whichToCompare Then
                    Return True
                End If
            Catch ex As Exception

            End Try
        Next
        Return False
    End Function
    Private Sub addToCurrentMarkableItems(ByVal whichItem As String)
        ' Because itemToAdd is typed Object, the member settings in the With blocks below are
        ' resolved at run time, and the value is converted to s_MarkableItem when it is added to
        ' the typed list.
        Dim itemToAdd As Object = New s_MarkableItem
        ' The three built-in statuses get fixed colours, and any other value gets SteelBlue with
        ' its display name looked up as the value wrapped in angle brackets, e.g. "Disputed" is
        ' translated from "<Disputed>".
        Select Case whichItem
            Case "Payed"
                With itemToAdd
                    .ItemValue = "Payed"
                    .ItemName = mMessages.translateEntry("<Payed>")
                    .ChosenColor = System.Drawing.Color.LightGreen
                End With
            Case "Unpayed"
                With itemToAdd
                    .ItemValue = "Unpayed"
                    .ItemName = mMessages.translateEntry("<Unpayed>")
                    .ChosenColor = System.Drawing.Color.OrangeRed
                End With
            Case "Unpayed&Expired"
                With itemToAdd
                    .ItemValue = "Unpayed&Expired"
                    .ItemName = mMessages.translateEntry("<Unpayed&Expired>")
                    .ChosenColor = System.Drawing.Color.Silver
                End With
            Case Else
                With itemToAdd
                    .ItemValue = whichItem
                    .ItemName = mMessages.translateEntry("<" & whichItem & ">")
                    .ChosenColor = System.Drawing.Color.SteelBlue
                End With
        End Select

        m_currentMarkedItems.Add(itemToAdd)
    End Sub
    Private Sub createMarkableItems()
        ' The selection items are cleared and a new list is created on every call, so calling this
        ' again rebuilds the marks rather than appending to them.
        Me.toMarkSelection.Items.Clear()
        m_currentMarkedItems = New List(Of s_MarkableItem)


        'if savedMarked has been set, deserialize previous marked statuses
        If Not savedMarked Is Nothing Then
            'first add saved marked to new list so order remains the same if some are no longer available
            Dim count As Integer = 0
            ' Saved entries are copied first in their stored order; a slot that throws while being
            ' copied is dropped silently.
            For count = 0 To savedMarked.GetUpperBound(0)
                Try
                    m_currentMarkedItems.Add(savedMarked(count))
                Catch ex As Exception
                End Try
            Next
            'then add the custom statuses, in case they were not added, as they had not been set yet
            If Not checkMarkablePresence(savedMarked, "Payed") Then
                addToCurrentMarkableItems("Payed")
            End If
            If Not checkMarkablePresence(savedMarked, "Unpayed") Then
                addToCurrentMarkableItems("Unpayed")
            End If
            If Not checkMarkablePresence(savedMarked, "Unpayed&Expired") Then
                addToCurrentMarkableItems("Unpayed&Expired")
            End If
            ' Clearing savedMarked sends any later call into the default branch instead of
            ' re-reading the same saved array.
            savedMarked = Nothing

            'else create the standard statuses
        Else

            ' m_currentMarkedItems was freshly created above and is still empty here, so this
            ' branch always builds the three default statuses.
            If m_currentMarkedItems Is Nothing OrElse m_currentMarkedItems.Count < 1 Then
                Dim myItem1 As New s_MarkableItem
                With myItem1
                    .ItemValue = "Payed"
                    .ItemName = mMessages.translateEntry("<Payed>")
                    .ChosenColor = System.Drawing.Color.LightGreen
                End With
                Dim myItem2 As New s_MarkableItem
                With myItem2
                    .ItemValue = "Unpayed"
                    .ItemName = mMessages.translateEntry("<Unpayed>")
                    .ChosenColor = System.Drawing.Color.OrangeRed
                End With
                Dim myItem3 As New s_MarkableItem
                With myItem3
                    .ItemValue = "Unpayed&Expired"
                    .ItemName = mMessages.translateEntry("<Unpayed&Expired>")
                    .ChosenColor = System.Drawing.Color.Silver
                End With

                m_currentMarkedItems.Add(myItem1)
                m_currentMarkedItems.Add(myItem2)
                m_currentMarkedItems.Add(myItem3)

                ' The array is resized to Count - 1, which is 2 for three items and gives slots 0
                ' to 2, and Preserve keeps any earlier contents before the defaults overwrite
                ' those slots.
                ReDim Preserve serialisedMarked(m_currentMarkedItems.Count - 1)
                serialisedMarked(0) = myItem1
                serialisedMarked(1) = myItem2
                serialisedMarked(2) = myItem3
            End If
        End If


        ' The control shows the translated ItemName and returns the untranslated ItemValue, such
        ' as "Unpayed&Expired", as its selected value.
        Me.toMarkSelection.DataSource = m_currentMarkedItems
        Me.toMarkSelection.ValueMember = "ItemValue"
        Me.toMarkSelection.DisplayMember = "ItemName"

        ' Only serialisedMarked is written, under the key "CurrentOutgoing_MarkedItems"; in the
        ' saved-marks branch it is written only if something else has filled it. A failure shows
        ' the full exception text and the form carries on.
        If Not serialisedMarked Is Nothing Then
            Try
                Dim mySerializer As New mc_serializer("CurrentOutgoing_MarkedItems")
                mySerializer.SerializeMe(serialisedMarked)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
            End Try

        End If

    End Sub
    ''' <summary>
    ''' A column being shown has auto-size turned off and is set to 50 pixels wide, a column being
    ''' hidden keeps its width settings, and the column titles are rebuilt in both cases.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim c As ColumnState
        Select Case visible
            Case False
                c = ColumnState.hidden
            Case True
                c = ColumnState.visible
        End Select
        Me.DataGridView1.Columns(columnName).Visible = visible

        Select Case visible
            Case True
                Me.DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Me.DataGridView1.Columns(columnName).Width = CInt("50")
                Exit Select
        End Select

        'then re-create column titles
        createCurrentColumnTitles()
    End Sub

    ''' <summary> Send email to a specific address
    ''' </summary>
    ''' <param name="EmailAddress">Required. String. Email address. Will add "mailto:" prefix automatically if it is missing.</param>
    ''' <param name="Subject">Optional. String. Email subject</param>
    ''' <param name="Body">Optional. String. Email body</param>
    ''' <example>Call OpenEmail("someone@mail.example", "my subject", "my body")</example>
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean

        ' Stays True unless starting the mail handler throws.
        Dim Retour As Boolean = True

        Dim URLString As String = EmailAddress
        'Add "mailto:" prefix automatically if it is missing
        If LCase(Strings.Left(URLString, 7)) <> "mailto:" Then
            URLString = "mailto:" & URLString
        End If
        If Subject <> "" Then
            URLString &= "?subject=" & Uri.EscapeDataString(Subject)
        End If
        If Body <> "" Then
            URLString &= IIf(Subject = "", "?", "&")
            URLString &= "body=" & Uri.EscapeDataString(Body)
        End If
        Try
            ' The URL is handed to whatever program the system has registered for mailto links; a
            ' failure is logged through Main.err and turns the result to False.
            Process.Start(URLString)
        Catch err As Exception
            Main.err.appendError(err, "Error while loading default email prog")
            Retour = False
        End Try

        Return Retour
    End Function

    Private Sub setDefaults()
        Me.UseEuroForm_cb.Checked = My.Settings.defaultUseEuroForm
        Me.UseNewEuroForm_cb.Checked = My.Settings.defaultUseNewEuroForm
    End Sub
    ''' <summary>
    ''' Reloads the bookyear list on every call, then returns the first bookyear whose containsDate
    ''' accepts the date. It returns Nothing when none matches or when loading fails, and in the
    ''' failure case the error is logged and shown, so callers must handle Nothing.
    ''' </summary>
    Private Function fetchBookyear(ByVal whichDate As Date) As cBookyear
        Try
            loadCurrentBookyears()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current bookyears>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            Return Nothing
        End Try

        For Each myBookyear As cBookyear In m_myCurrentBookyears
            If myBookyear.containsDate(whichDate) Then
                Return myBookyear
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Rebuilds m_myCurrentBookyears from a fresh GetData result; each row's id, name, startdate
    ''' and enddate must convert with CLng, CType and CDate, or the exception reaches
    ''' fetchBookyear's handler with the rows added so far kept.
    ''' </summary>
    Private Sub loadCurrentBookyears()
        m_myCurrentBookyears = New List(Of cBookyear)
        If BookyearsTableAdapter Is Nothing = False Then
            Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        Else
            Me.BookyearsTableAdapter.Update(Me.SimplyfactDBDataSet.Bookyears)
        End If
        Dim myTable As New DataTable
        myTable = BookyearsTableAdapter.GetData

        If myTable.Rows.Count > 0 Then
            For Each Row As DataRow In myTable.Rows
                m_myCurrentBookyears.Add(New cBookyear(CLng(Row("id")), CType(Row("name"), String), CDate(Row("startdate")), CDate(Row("enddate"))))
            Next
        End If
        myTable.Dispose()

    End Sub
    Private Sub filterThisTableOn(ByVal filterWord As String, Optional ByVal colName As String = "")
        ' The view is refilled from the database before a new filter is applied, so the filter
        ' always works on current rows.
        Me.Out_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView)
        ' Single quotes are doubled so a word such as O'Brien stays inside the quoted LIKE
        ' literal.
        Dim safeWord As String = Replace(filterWord, "'", "''")
        ' An empty word drops the text filter; the bookyear, customer and paid filters still set
        ' are applied again.
        If filterWord = "" Then
            filterCurrentView()
        ElseIf colName.Length > 0 Then
            ' Only the named column is matched. The word is used as given, so without wildcards
            ' like * or % from the caller, LIKE needs the whole value to be equal, e.g. "Smith"
            ' does not match "Smithson".
            Me.DataGridView1.DataSource.Filter = colName & " LIKE '" & safeWord & "'"
        Else
            ' Without a column name, a row is kept if any of the eleven customer, contact and
            ' delivery-address columns matches the word.
            Me.DataGridView1.DataSource.Filter = "name LIKE '" & safeWord & "' OR code LIKE '" & safeWord & "' OR adress_street LIKE '" & safeWord & "' OR contact LIKE '" & safeWord & "' OR adress_zip LIKE '" & safeWord & "' OR adress_city LIKE '" & safeWord & "' OR adress_country LIKE '" & safeWord & "' OR del_adress_street LIKE '" & safeWord & "' OR del_adress_zip LIKE '" & safeWord & "' OR del_adress_city LIKE '" & safeWord & "' OR del_adress_country LIKE '" & safeWord & "'"
        End If
        ' The refilled discounts are converted to the chosen currency again.
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub

    Private Sub CombineMultiplePDFs(ByVal filesNames As String(), ByVal outFile As String)
        ' Counts the pages already copied so that each later file's bookmarks point at their new
        ' positions: with files of 3 and 5 pages, a bookmark to page 2 of the second file becomes
        ' page 5.
        Dim pageOffset As Integer = 0
        Dim f As Integer = 0
        Dim finalTOC As New List(Of System.util.INullValueDictionary(Of String, Object))
        Dim document As iTextSharp.text.Document = Nothing

        'holder for PdfCopy object
        Dim writer As iTextSharp.text.pdf.PdfCopy = Nothing
        Dim outStream As FileStream = Nothing
        Dim readers As New List(Of PdfReader)

        Try
        While f < filesNames.Length
            ' Every reader stays open until the Finally block, after the output document has been
            ' closed, because PdfCopy imports its pages from them.
            Dim reader As New PdfReader(filesNames(f))
            readers.Add(reader)
            ' Named destinations are turned into explicit ones so that links and bookmarks still
            ' resolve once the pages are copied.
            reader.ConsolidateNamedDestinations()

            'we retrieve the total number of pages
            Dim n As Integer = reader.NumberOfPages
            Dim bookmarks As IList(Of System.util.INullValueDictionary(Of String, Object)) = SimpleBookmark.GetBookmark(reader)
            If (Not (bookmarks) Is Nothing) Then
                If (pageOffset <> 0) Then
                    SimpleBookmark.ShiftPageNumbers(bookmarks, pageOffset, Nothing)
                End If
                finalTOC.AddRange(bookmarks)
            End If

            pageOffset += n

            ' The first file's first page, with its rotation, sets the page size of the output
            ' document, and FileMode.Create overwrites any existing file at outFile.
            If (f = 0) Then
                'step 1: creation of a document-object
                document = New Document(reader.GetPageSizeWithRotation(1))

                'step 2: we create a writer that listens to the document
                outStream = New FileStream(outFile, FileMode.Create)
                writer = New PdfCopy(document, outStream)

                'step 3: open the document
                document.Open()
            End If
            'step 4: we add content
            Dim i As Integer = 1
            ' PDF page numbers start at 1, so pages 1 through n are copied in order.
            While (i <= n)
                If Not writer Is Nothing Then
                    Dim page As PdfImportedPage = writer.GetImportedPage(reader, i)
                    writer.AddPage(page)
                End If
                i += 1
            End While

            ' Form fields are copied file by file, only for files that have an AcroForm.
            Dim form As PRAcroForm = reader.AcroForm
            If (Not (form) Is Nothing AndAlso Not (writer) Is Nothing) Then
                writer.CopyAcroForm(reader)
            End If

            f += 1
        End While

        ' The merged bookmarks are set as the outline once, after all files have been added.
        If (finalTOC.Count > 0 AndAlso Not (writer) Is Nothing) Then
            writer.Outlines = finalTOC
        End If
        ' Closing the document finishes writing the file; the Finally block closes it again only
        ' if it is still open after an exception, then closes the stream and every reader.
        If Not (document) Is Nothing Then
            document.Close()
        End If
        Finally
            If Not (document) Is Nothing AndAlso document.IsOpen() Then
                document.Close()
            End If
            If Not (outStream) Is Nothing Then
                outStream.Close()
            End If
            For Each openReader As PdfReader In readers
                openReader.Close()
            Next
        End Try
        ' create process object
        Dim psi As New ProcessStartInfo
        ' The merged file is opened through the shell "print" verb, which depends on a program
        ' being registered for that verb on PDF files, and its window is hidden.
        With psi
            .Verb = "print"  'you can change this to .PrintTo or "open" for opening the saved pdf file
            .WindowStyle = ProcessWindowStyle.Hidden    'we can hide the pdf window 
            .FileName = outFile    'We send the filepath for printing the pdf file
            .UseShellExecute = True
        End With

        ' actually starts the print operation
        Dim procObj As New Process()
        procObj.EnableRaisingEvents = True
        procObj.StartInfo = psi
        procObj.Start()

        ' The status text goes through Me.Invoke with the SetStatusTextInvoke delegate. After
        ' that, the print, edit and delete buttons are enabled again, cancel is disabled and
        ' ButtonsOverride is cleared.
        Dim setBar As New f86_Current_OutgoingInvoices.SetStatusTextInvoke(AddressOf SetStatusText)
        Me.ToolStripProgressBar1.Value = 0

        Me.Invoke(setBar, mMessages.translateEntry("<Creation completed, printing launched>"))
        Me.print_invoice_button.Enabled = True
        Me.print_preview_button.Enabled = True
        Me.print_order_button.Enabled = True
        Me.Delete_button.Enabled = True
        Me.DeleteProducts_btn.Enabled = True
        Me.Edit_button.Enabled = True
        Me.CancelPrint_btn.Enabled = False

        ButtonsOverride = False

        'Monitor the printer status for at most 60 seconds
        While Not procObj.HasExited
            ' The wait pumps UI messages with DoEvents until the print process exits or until 60
            ' seconds after its StartTime, and a process still running after that is killed.
            If (Now <= procObj.StartTime.AddSeconds(60)) Then
                Application.DoEvents()
            Else
                Exit While
            End If
        End While

        ' If it is still running, kill it because it would have been sent by now
        If (procObj.HasExited) Then
        Else
            procObj.Kill()
        End If
    End Sub
    Private Sub createPdfs()
        Dim setStatus As New SetStatusTextInvoke(AddressOf SetStatusText)
        Dim setBar As New f86_Current_OutgoingInvoices.SetProgressBarInvoke(AddressOf SetProgress)

        Dim step_id As Integer = 0
        Dim totalSteps As Integer = 0
        ' totalSteps is only used for the "(step / total)" text, e.g. "(2 / 5)" for the second of
        ' five documents.
        If Not compListSmallObjects Is Nothing Then
            totalSteps = compListSmallObjects.Count
        End If

        For Each obj As cSmallSortObject In compListSmallObjects
            ' cancelPrinting is checked before each document, so a cancel stops before the next
            ' PDF and sets printIsCancelled for the caller; PDFs already made are kept.
            If cancelPrinting = True Then
                printIsCancelled = True
                Exit Sub
            End If
            step_id = step_id + 1
            Dim myBaseObject As New FactObject(CDec(obj.docId), typeOfDoc.outgoing)
            Me.Invoke(setStatus, mMessages.translateEntry("<Creating pdf>") & " " & obj.docId & " (" & step_id & " / " & totalSteps & ")")
            ' The progress bar moves by one unit per document through the SetProgress delegate.
            Me.Invoke(setBar, 1)
            Me.CreatePdf(myBaseObject, True)
        Next
    End Sub
    Private Sub createUnsortedPdfs()
        Dim setStatus As New SetStatusTextInvoke(AddressOf SetStatusText)
        Dim setBar As New f86_Current_OutgoingInvoices.SetProgressBarInvoke(AddressOf SetProgress)

        Dim step_id As Integer = 0
        Dim totalSteps As Integer = Me.DataGridView1.SelectedRows.Count
        ' Rows are processed in SelectedRows order, each by the id in its inv_id cell. The
        ' euro-form, new-euro-form and duplicate flags passed to pdfFunc come from the form's
        ' checkboxes.
        For Each obj As DataGridViewRow In Me.DataGridView1.SelectedRows
            step_id += 1
            If cancelPrinting = True Then
                printIsCancelled = True
                Exit Sub
            End If
            Dim objId As Long = CLng(obj.Cells.Item("inv_id").Value)
            Me.Invoke(setStatus, mMessages.translateEntry("<Creating pdf>") & " " & objId & " (" & step_id & " / " & totalSteps & ")")
            Me.Invoke(setBar, 1)
            Dim myBaseObject As New FactObject(CDec(objId), typeOfDoc.outgoing)
            Dim myPdf As New cToPDF(myBaseObject)
            myPdf.pdfFunc(False, Me.UseEuroForm_cb.Checked, Me.UseNewEuroForm_cb.Checked, True, False, False, Me.cb_isduplicate.Checked, False)
        Next
    End Sub
    Private Sub reselectSelectedItem()
        ' An id of zero or less leaves the current selection as it is; otherwise the first row
        ' with that inv_id is selected and scrolled to the top, and if no row matches, nothing
        ' stays selected.
        If selectedInvId <= 0 Then
        Else
            Me.DataGridView1.ClearSelection()
            For Each Row As DataGridViewRow In Me.DataGridView1.Rows
                If Row.Cells("inv_id").Value = selectedInvId Then
                    Row.Selected = True
                    Me.DataGridView1.FirstDisplayedScrollingRowIndex = Row.Index
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub applyFilterBookyear_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterBookyear_button.Click
        ' CLng of a missing SelectedValue gives 0, which filterCurrentView treats as no bookyear
        ' filter. The apply button stays disabled until the clear button resets the filter.
        m_bookyearToFilter = CLng(Me.Bookyears_CB.SelectedValue)
        Me.applyFilterBookyear_button.Enabled = False
        Me.ClearFilterBookyear_button.Enabled = True
        filterCurrentView()
    End Sub

    Private Sub applyFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterCustomer_button.Click
        m_customerToFilter = CLng(Me.Customers_CB.SelectedValue)
        Me.applyFilterCustomer_button.Enabled = False
        Me.ClearFilterCustomer_button.Enabled = True
        filterCurrentView()
        ' The refilled discounts are converted to the chosen currency again.
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub

    Private Sub ClearFilterBookyear_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterBookyear_button.Click
        m_bookyearToFilter = 0
        Me.applyFilterBookyear_button.Enabled = True
        Me.ClearFilterBookyear_button.Enabled = False
        filterCurrentView()

    End Sub

    Private Sub ClearFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterCustomer_button.Click
        m_customerToFilter = 0
        Me.applyFilterCustomer_button.Enabled = True
        Me.ClearFilterCustomer_button.Enabled = False
        filterCurrentView()
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub
    Private Sub filterCurrentView()
        ' Cases: no filter gives only the paid filters; bookyear alone refills by date range;
        ' customer alone sets a binding filter such as "customer = 12"; both refill by dates and
        ' customer. Then filterPayed runs.
        selectionFreezed = True
        Me.OutCompleteInvoicesViewBindingSource.RemoveFilter()


        Me.Out_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView)
        Dim filterString As String = ""
        ' Both ids at zero or below skip straight to the paid/unpaid filters on the freshly filled
        ' table.
        If m_customerToFilter <= 0 And m_bookyearToFilter <= 0 Then
            filterPayed()
            Exit Sub
        ElseIf m_bookyearToFilter > 0 AndAlso m_customerToFilter <= 0 Then
            Dim myStartDate, myEndDate As Date
            Dim myVateRange As List(Of Date) = returnMinAndMaxDates(m_bookyearToFilter)
            If myVateRange.Count = 2 Then
                Me.Out_CompleteInvoicesViewTableAdapter.FillByDates(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView, myVateRange(0), myVateRange(1))
                myVateRange.Clear()
            Else
                MessageBox.Show(mMessages.translateEntry("<Error while generating view>"))
                Exit Sub
            End If
        ElseIf m_customerToFilter > 0 AndAlso m_bookyearToFilter <= 0 Then
            filterString = "customer = " & m_customerToFilter
        ElseIf m_customerToFilter > 0 AndAlso m_bookyearToFilter > 0 Then

            Dim myStartDate, myEndDate As Date
            Dim myVateRange As List(Of Date) = returnMinAndMaxDates(m_bookyearToFilter)

            If myVateRange.Count = 2 Then
                Me.Out_CompleteInvoicesViewTableAdapter.FillByDateAndCustomer(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView, myVateRange(0), myVateRange(1), m_customerToFilter)
                myVateRange.Clear()
            Else
                MessageBox.Show(mMessages.translateEntry("<Error while generating view>"))
                Exit Sub
            End If
        End If
        ' In the date cases filterString is still empty here, so any customer filter left from
        ' before is cleared and the narrowing comes from the refilled rows.
        Me.OutCompleteInvoicesViewBindingSource.Filter = filterString
        filterPayed()

    End Sub
    ''' <summary>
    ''' Adds the paid/unpaid conditions to whatever filter the binding source already has, e.g.
    ''' "customer = 12" with the paid box checked becomes "customer = 12 and payed = 'true'". Then
    ''' setAllMarked is called on the filtered view.
    ''' </summary>
    Private Sub filterPayed()
        Dim finalFilter As String = ""
        If Not Me.OutCompleteInvoicesViewBindingSource.Filter Is Nothing Then
            finalFilter = Me.OutCompleteInvoicesViewBindingSource.Filter
        End If
        If Me.pFilter_payed.Checked = True Then
            If finalFilter.Length > 0 Then
                finalFilter &= " and payed = 'true'"
            Else
                finalFilter = "payed='true'"
            End If
        End If

        If Me.pFilter_unpayed.Checked = True Then
            If finalFilter.Length > 0 Then
                finalFilter &= " and payed = 'false'"
            Else
                finalFilter = "payed='false'"
            End If
        End If

        Me.OutCompleteInvoicesViewBindingSource.Filter = finalFilter
        setAllMarked()
    End Sub

    ''' <summary>
    ''' Returns the start date and then the end date of the bookyear row with that id; when no such
    ''' row exists, Rows(0) throws instead of returning a shorter list.
    ''' </summary>
    Private Function returnMinAndMaxDates(ByVal bookYearId As Long) As List(Of Date)
        Dim myBookyearTable As DataTable

        Dim myReturnList As New List(Of Date)
        myBookyearTable = Me.BookyearsTableAdapter.GetDataById(bookYearId)
        myReturnList.Add(CType(myBookyearTable.Rows(0)("startdate"), Date))
        myReturnList.Add(CType(myBookyearTable.Rows(0)("enddate"), Date))

        myBookyearTable.Dispose()
        Return myReturnList
    End Function


End Class
