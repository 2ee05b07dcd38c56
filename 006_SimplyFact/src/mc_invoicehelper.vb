''' <summary>
''' Computes the next invoice number from the latest stored invoice number and the numbering options
''' in My.Settings. setMinimumInvoiceValue finds the bookyear holding the given date and reads the
''' latest number in its date range; when no bookyear matches, it reads the latest number using the
''' earliest bookyear start and the latest bookyear end. It then hands that number to
''' calculateNewInvNr, which picks a custom prefix, a fixed digit count, a date prefix or plain plus
''' one. Prefix numbers are built as strings, a prefix followed by a zero-padded counter, and
''' converted back to Long. Fetch helpers report failure through m_fetchFailed, and 0 is the failure
''' result throughout.
''' </summary>
Public Class mc_invoicehelper
    Private mMessages As languageFile = cGeneral.mMessages

    Private m_myCurrentBookyears As List(Of cBookyear)
    ''' <summary>
    ''' Fetch helpers only ever set this to True, so setMinimumInvoiceValue must reset it before
    ''' each run and check it after every fetch.
    ''' </summary>
    Private m_fetchFailed As Boolean = False

    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents out_InvoiceTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
    Friend WithEvents bookYearsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter

    ''' <summary>
    ''' Only the dataset and adapters are created here; no query runs until a number is requested.
    ''' </summary>
    Sub New()
        initialiseConnections()
    End Sub
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet

        out_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
        bookYearsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter
    End Sub
    ''' <summary>
    ''' Returns the proposed next invoice number, or 0 when a fetch fails, the user declines the
    ''' fallback offered by proposeNextNr, or the calculation yields 0.
    ''' </summary>
    Public Function setMinimumInvoiceValue(ByVal whichDate As Date) As Long
        m_fetchFailed = False
        Dim myBookyear As cBookyear = fetchBookyear(whichDate)
        If m_fetchFailed Then Return 0
        Dim minValue As Long = 0
        Dim newNrValue As Long = 0
        If myBookyear IsNot Nothing Then
            minValue = fetchMinValue(myBookyear)
            If m_fetchFailed Then Return 0
            newNrValue = calculateNewInvNr(minValue)
        Else
            minValue = fetchLastKnownFactIdWithoutBookyear()
            If m_fetchFailed Then Return 0
            newNrValue = calculateNewInvNr(minValue)
        End If
        myBookyear = Nothing
        minValue = Nothing
        ' A 0 from any calculator, such as a declined prompt in proposeNextNr, ends here with a
        ' generic error message rather than a number.
        If newNrValue = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Error while generating next invoice number>"))
            Return 0
        Else
            Return newNrValue
        End If

    End Function
    ''' <summary>
    ''' Options are checked in a fixed order, so a custom prefix wins over a fixed count, which wins
    ''' over a date prefix; with none set, the result is the last number plus one.
    ''' </summary>
    Private Function calculateNewInvNr(ByVal minimumValue As Long) As Long
        'YEAR CAN BE HARD CODED INVPREFIX TO BE USED WITHOUT BOOKYEAR. ONLY PROBLEM RAISES WHEN YEAR STARTS WITH 2
        Dim nextNr As Long = Nothing
        If My.Settings.myNumUseCustomPrefix Then
            nextNr = calculateWithPrefix(My.Settings.myNumCustomPrefix, minimumValue)
            Return nextNr
        ElseIf My.Settings.myNumUseFixCount Then
            nextNr = calculateWithFixCount(minimumValue)
            Return nextNr
        ElseIf My.Settings.myNumUseDatePrefix Then
            Dim datePrefix As Long = 0
            datePrefix = calculateWithDatePrefix(minimumValue)
            nextNr = calculateWithPrefix(datePrefix, minimumValue)
            Return nextNr
        Else
            Return minimumValue + 1
        End If
    End Function
    ''' <summary>
    ''' Compares the digit count of the last number with myNumFixCount. With a count of 4, last
    ''' number 12345 has 5 digits and triggers the prompt, 9999 becomes 10000 and raises the count
    ''' to 5, and 123 simply becomes 124.
    ''' </summary>
    Private Function calculateWithFixCount(ByVal minValue As Long) As Long
        Dim nextNr As Long = 0
        Dim minValueString As String = minValue.ToString()
        Dim minValueStringLength As Integer = minValueString.Length
        If minValueStringLength > CInt(My.Settings.myNumFixCount) Then
            'nextNr sure too high
            nextNr = proposeNextNr(minValue)
        ElseIf minValueStringLength = CInt(My.Settings.myNumFixCount) Then
            checkNewInvNr_onDigits(minValue + 1)
            nextNr = minValue + 1

        ElseIf minValueStringLength < CInt(My.Settings.myNumFixCount) Then
            nextNr = minValue + 1

        End If
        Return nextNr
    End Function
    ''' <summary>
    ''' Equality is tested first because sameStartChars returns False when both numbers have the
    ''' same length. With prefix 2024 and last number 2024 the result is 20240001.
    ''' </summary>
    Private Function calculateWithPrefix(ByVal whichPrefix As Long, ByVal minValue As Long) As Long
        Dim nextNr As Long = 0
        Dim hasSamePrefix As Boolean = False
        If minValue = whichPrefix Then
            nextNr = calculateNewByDefault(whichPrefix)
            Return nextNr
        End If
        hasSamePrefix = sameStartChars(whichPrefix, minValue)
        Select Case hasSamePrefix
            Case False
                nextNr = LoopTillValid(whichPrefix, minValue)
            Case True
                nextNr = calcNextSamePrefix(whichPrefix, minValue)
        End Select
        Return nextNr
    End Function
    ''' <summary>
    ''' Builds year, month and day digits as a string and converts it to Long. With year type "1"
    ''' and days enabled this gives a six-digit YYMMDD prefix. When no date option is set the prefix
    ''' is 0.
    ''' </summary>
    Private Function calculateWithDatePrefix(ByVal minValue As Long) As Long
        Dim nextPrefix As Long = 0
        Dim datePrefix As String = ""
        If My.Settings.myNumDateUseDays = True Then
            datePrefix = calcYear(My.Settings.myNumYearType)
            datePrefix &= Now.Month.ToString("00")
            datePrefix &= Now.Day.ToString("00")
            nextPrefix = datePrefix
        ElseIf My.Settings.myNumDateUseMonths Then
            datePrefix = calcYear(My.Settings.myNumYearType)
            datePrefix &= Now.Month.ToString("00")
            nextPrefix = datePrefix
        ElseIf My.Settings.myNumDateUseYears Then
            nextPrefix = calcYear(My.Settings.myNumYearType)
        Else
            nextPrefix = 0
        End If
        Return nextPrefix
    End Function
    ''' <summary>
    ''' MsgBox returns 6 for Yes. Accepting turns off the fixed-count option in My.Settings and
    ''' falls back to the last number plus one; any other answer shows a not-saved notice and
    ''' returns 0.
    ''' </summary>
    Private Function proposeNextNr(ByVal minValue As Long) As Long
        Dim res As Integer = MsgBox(mMessages.translateEntry("<The invoice nr generated according to the selected settings appears to be invalid. Would you like to ignore the settings and use the default settings instead (last invoice nr + 1) ?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Invalid invoice nr !>"))
        Select Case res
            Case 6
                My.Settings.myNumUseFixCount = False
                checkNewInvNr_onDigits(minValue + 1)
                Return minValue + 1
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Attention, the invoice has not been saved. Please review your settings and try again !>"), mMessages.translateEntry("<Attention !>"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' The stored digit count only grows, never shrinks, so later numbers keep at least the widest
    ''' length seen.
    ''' </summary>
    Private Sub checkNewInvNr_onDigits(ByVal newNr As Long)
        Dim fixCount As Long = My.Settings.myNumFixCount
        Dim newNrString As String = newNr.ToString()
        If newNrString.Length > fixCount Then My.Settings.myNumFixCount = newNrString.Length
    End Sub
    ''' <summary>
    ''' String concatenation with "0001", converted back to Long on return, so prefix 25 gives
    ''' 250001.
    ''' </summary>
    Private Function calculateNewByDefault(ByVal prefix As Long) As Long
        Dim prefixString As String = prefix
        prefixString &= "0001"
        Return prefixString
    End Function
    ''' <summary>
    ''' True only when the last number is strictly longer than the prefix and starts with its
    ''' digits: prefix 2024 with 20240015 is True, 2024 with 2024 is False, 25 with 240099 is False.
    ''' </summary>
    Private Function sameStartChars(ByVal childNr As Long, ByVal parentNr As Long) As Boolean
        Dim cString As String = childNr
        Dim pString As String = parentNr
        Dim smallestLength As Integer = cString.Length
        Dim y As Integer = pString.Length
        If smallestLength >= y Then Return False
        If pString.StartsWith(cString) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Starts from prefix followed by 0001 and inserts zeros until the value is not below the last
    ''' number. Prefix 25, last 240099: 250001 is returned at once. Last 24000099: 250001 and
    ''' 2500001 are too small, so 25000001 is returned.
    ''' </summary>
    Private Function LoopTillValid(ByVal prefix As Long, ByVal previousInvNr As Long) As Long
        Dim toCheck$ = "0001"
        Dim checkFound As String = ""
        Dim checkFoundLong As Long = 0
        Dim pString As String = prefix
        checkFound = pString & toCheck
        checkFoundLong = checkFound
        ' A prefix of 0 would only build plain counters, so this falls back to last number plus
        ' one.
        If prefix = 0 Then Return previousInvNr + 1
        While checkFoundLong < previousInvNr
            toCheck = "0" & toCheck
            checkFound = pString & toCheck
            checkFoundLong = checkFound
        End While
        Return checkFoundLong

    End Function
    ''' <summary>
    ''' Strips the prefix digits, adds one and left-pads with zeros to the old width. Prefix 2024,
    ''' last 20240015: "0015" becomes 16, padded to "0016", giving 20240016. From "9999" the counter
    ''' grows to 10000, which is longer and needs no padding, giving 202410000.
    ''' </summary>
    Private Function calcNextSamePrefix(ByVal prefix As Long, ByVal previousInvNr As Long) As Long
        Dim prefixLength As Integer = CStr(prefix).Length
        Dim resultString As String = CStr(previousInvNr)
        resultString = resultString.Remove(0, prefixLength)
        Dim invNrLength As Integer = resultString.Length
        Dim invNrNumeric As Long = resultString
        invNrNumeric += 1
        resultString = invNrNumeric
        If resultString.Length < invNrLength Then
            Do While resultString.Length <> invNrLength
                resultString = "0" & resultString
            Loop
        End If
        Dim addr As String = CStr(prefix) & resultString
        Return addr

    End Function
    ''' <summary>
    ''' Year type "1" keeps the last two digits of the current year, "2" keeps all four, and any
    ''' other value yields 0.
    ''' </summary>
    Private Function calcYear(ByVal typeOfYear As String) As Decimal
        Dim yearString As String
        Dim yearNumeric As Long

        yearNumeric = Now.Year
        yearString = yearNumeric.ToString()

        Select Case typeOfYear
            Case "1"
                yearString = yearString.Remove(0, 2)
                yearNumeric = CDec(yearString)
            Case "2"
                yearNumeric = yearNumeric
            Case Else
                yearNumeric = Nothing
        End Select
        Return yearNumeric
    End Function
    ''' <summary>
    ''' Reads the latest invoice number via a query given the earliest bookyear start and the latest
    ''' bookyear end.
    ''' </summary>
    Private Function fetchLastKnownFactIdWithoutBookyear() As Long

        Dim min As Date
        Dim max As Date
        Dim lastId As Long
        Try
            min = bookYearsTableAdapter.SelectFirstStartdateQuery
            max = bookYearsTableAdapter.SelectLastEnddateQuery

        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, "Set dates min & max")
            ' On failure, the fallback values place min later than max, and the invoice query
            ' below still runs with them.
            min = "01/01/3000"
            max = "01/01/2000"
        End Try
        lastId = 0
        ' A failed query keeps lastId at 0 and flags the failure.
        Try
            lastId = out_InvoiceTableAdapter.SelectLatestInvNrWithoutBookyearQuery(min, max)
        Catch ex As Exception
            m_fetchFailed = True
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching last invoice id or no current invoices found>"))
            MessageBox.Show(mMessages.translateEntry("<Error while fetching last invoice id or no current invoices found>"))
        End Try
        min = Nothing
        max = Nothing
        Return lastId
    End Function

    ''' <summary>
    ''' The list is rebuilt on every call; each table row becomes a cBookyear built from its id,
    ''' name, startdate and enddate columns.
    ''' </summary>
    Private Sub loadCurrentBookyears()
        m_myCurrentBookyears = New List(Of cBookyear)
        If bookYearsTableAdapter Is Nothing Then
            bookYearsTableAdapter.Fill(SimplyfactDBDataSet.Bookyears)
        Else
            bookYearsTableAdapter.Update(SimplyfactDBDataSet.Bookyears)
        End If

        ' GetData returns a new table from the database, so the rows reflect stored bookyears, not
        ' the dataset filled above.
        Dim tmpTable As New DataTable
        tmpTable = bookYearsTableAdapter.GetData
        If tmpTable.Rows.Count > 0 Then
            For Each row As DataRow In tmpTable.Rows
                m_myCurrentBookyears.Add(New cBookyear(row.Item("id"), row.Item("name"), row.Item("startdate"), row.Item("enddate")))
            Next
        End If

    End Sub
    ''' <summary>
    ''' Bookyears are reloaded on each call, and the first one containing the date wins. A load
    ''' failure gives Nothing and flags the failure.
    ''' </summary>
    Private Function fetchBookyear(ByVal whichDate As Date) As cBookyear
        Try
            loadCurrentBookyears()
        Catch ex As Exception
            m_fetchFailed = True
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current bookyears>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            Return Nothing
        End Try
        For Each item In m_myCurrentBookyears
            If item.containsDate(whichDate) Then
                Return item
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' A failed query leaves 0 and flags the failure.
    ''' </summary>
    Private Function fetchMinValue(ByVal whichBookyear As cBookyear) As Long
        Dim result As Long
        Try
            ' The latest invoice number is sought between the start and end dates of the matched
            ' bookyear.
            result = out_InvoiceTableAdapter.SelectLatestFactIdByMinAndMaxDateQuery(whichBookyear.startDate, whichBookyear.endDate)
        Catch ex As Exception
            m_fetchFailed = True
            My.Forms.Main.err.appendError(ex, "")
            ' The raw exception text is shown to the user here, unlike the translated messages in
            ' the other fetch helpers.
            MessageBox.Show(ex.ToString)
            ' Nothing assigned to a Long gives 0, so callers see 0 with m_fetchFailed set.
            result = Nothing
        End Try
        Return result
    End Function

End Class
