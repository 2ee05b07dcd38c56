Imports SimplyFact.mc_serializer
Imports SimplyFact.mc_general
Imports ZensaTo
Imports ZensaTo.simplyfactDBDataSetTableAdapters

Public Class cHolidayChecker

    'contains all the exceptiondates
    Private mMessages As languageFile
    Private m_Holidays As s_Holidays
    Private m_startDate, m_endDate As Date
    Private m_ExceptionDates As List(Of cExceptionDates)
    Private m_customerId As Long

    Friend WithEvents SimplyfactDBDataSet As simplyfactDBDataSet
    Friend WithEvents SubscriptionExceptionsTableAdapter As Subscription_ExceptionsTableAdapter
    Friend WithEvents CustomerHolidaysTableAdapter As Customer_HolidaysTableAdapter

    'constructor
    Public Sub New(startDate As Date, endDate As Date)
        mMessages = cGeneral.mMessages
        initialiseConnections()
        ' m_Holidays must be loaded before getExceptions runs. If deserializing fails, a message
        ' box is shown and m_Holidays stays Nothing, so only the fixed dates from the database are added.
        deserializeHoliday()
        m_startDate = startDate
        m_endDate = endDate
        m_ExceptionDates = New List(Of cExceptionDates)
        ' This needs the adapter created above and the dates set just before. It must run before
        ' disposeConnections, because add_fixed_holidays queries through the adapter.
        Try
            getExceptions()
        Finally
            disposeConnections()
        End Try
    End Sub

    'constructor for customers with own holidays
    Public Sub New(startDate As Date, endDate As Date, custmrId As Long)
        mMessages = cGeneral.mMessages
        ' Set this before deserializeCustomerHoliday, because the holiday file path is built from
        ' the customer id.
        m_customerId = custmrId
        initialiseConnections2()
        deserializeCustomerHoliday()
        m_startDate = startDate
        m_endDate = endDate
        m_ExceptionDates = New List(Of cExceptionDates)
        Try
            getCustomerExceptions()
        Finally
            disposeConnections2()
        End Try
    End Sub

    Public ReadOnly Property pHoliday() As s_Holidays
        Get
            Return m_Holidays
        End Get

    End Property
    ''' <summary>
    ''' Returns the list held by this object, so changes made by the caller affect it directly.
    ''' </summary>
    Public ReadOnly Property ExceptionDates() As List(Of cExceptionDates)
        Get
            Return m_ExceptionDates
        End Get

    End Property

    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New simplyfactDBDataSet
        Me.SubscriptionExceptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
    End Sub

    Public Sub disposeConnections()
        Me.SimplyfactDBDataSet.Dispose()
        Me.SubscriptionExceptionsTableAdapter.Dispose()
    End Sub
    Private Sub initialiseConnections2()
        Me.SimplyfactDBDataSet = New simplyfactDBDataSet
        Me.SubscriptionExceptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
        Me.CustomerHolidaysTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Customer_HolidaysTableAdapter
    End Sub

    Public Sub disposeConnections2()
        Me.SimplyfactDBDataSet.Dispose()
        Me.SubscriptionExceptionsTableAdapter.Dispose()
        Me.CustomerHolidaysTableAdapter.Dispose()
    End Sub

    Private Sub deserializeHoliday()
        Try
            Dim mc_serializer As New mc_serializer("myHolidays")
            m_Holidays = mc_serializer.deSerializeToHoliday
        Catch ex As Exception
            MessageBox.Show("error while trying to deserialize" & vbNewLine _
                       & ex.ToString)

        End Try
    End Sub

    Private Sub deserializeCustomerHoliday()
        Try
            Dim mc_serializer As New mc_serializer("CustomerHolidays\" & m_customerId)
            m_Holidays = mc_serializer.deSerializeToHoliday
        Catch ex As Exception
            MessageBox.Show("error while trying to deserialize" & vbNewLine _
                       & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch. The order of the calls below only sets the order of the
    ''' entries. Nothing is sorted or de-duplicated, so a day matching several sources appears once
    ''' for each.
    ''' </summary>
    Private Sub getExceptions()
        'resets
        m_ExceptionDates = New List(Of cExceptionDates)
        'if no holidays have been defined, only the fixed exceptions are added
        If m_Holidays Is Nothing Then
            add_fixed_holidays()
            Exit Sub
        End If
        'adds nieuwjaar
        If m_Holidays.NewyearsdaySelected Then add_Newyearsdays()
        'allsaintsDay
        If m_Holidays.AllsaintsdaySelected Then add_Allsaintsdays()
        'ArmisticeDay
        If m_Holidays.ArmistacedaySelected Then add_Armistice()
        'Ascension day
        If m_Holidays.AscensiondaySelected Then add_AscensionDays()
        'Assumption day 
        If m_Holidays.AssumptiondaySelected Then add_Assumption()
        'Eastern days
        If m_Holidays.EasterMondaySelected Then add_Eastern()
        'Labourdays
        If m_Holidays.LabourdaySelected Then add_Labourdays()
        'National holidays
        If m_Holidays.NationalHolidaySelected Then add_Nationalholidays()
        'ChristmasDays
        If m_Holidays.ChristmasdaySelected Then add_Christmasdays()
        'Whitmondays
        If m_Holidays.WhitmondaySelected Then add_Whitmondays()
        'fixed holidays
        add_annual_holidays()
        add_fixed_holidays()
    End Sub

    ''' <summary>
    ''' Same as getExceptions, except the database part reads the customer's own holidays through
    ''' m_customerId.
    ''' </summary>
    Private Sub getCustomerExceptions()
        'resets
        m_ExceptionDates = New List(Of cExceptionDates)
        'if no holidays have been defined, only the customer's fixed exceptions are added
        If m_Holidays Is Nothing Then
            add_customer_fixed_holidays()
            Exit Sub
        End If
        'adds nieuwjaar
        If m_Holidays.NewyearsdaySelected Then add_Newyearsdays()
        'allsaintsDay
        If m_Holidays.AllsaintsdaySelected Then add_Allsaintsdays()
        'ArmisticeDay
        If m_Holidays.ArmistacedaySelected Then add_Armistice()
        'Ascension day
        If m_Holidays.AscensiondaySelected Then add_AscensionDays()
        'Assumption day 
        If m_Holidays.AssumptiondaySelected Then add_Assumption()
        'Eastern days
        If m_Holidays.EasterMondaySelected Then add_Eastern()
        'Labourdays
        If m_Holidays.LabourdaySelected Then add_Labourdays()
        'National holidays
        If m_Holidays.NationalHolidaySelected Then add_Nationalholidays()
        'ChristmasDays
        If m_Holidays.ChristmasdaySelected Then add_Christmasdays()
        'Whitmondays
        If m_Holidays.WhitmondaySelected Then add_Whitmondays()
        'fixed holidays
        add_annual_holidays()
        add_customer_fixed_holidays()
    End Sub
    Public Sub add_Newyearsdays()
        ' Starts at 1 January of the first year in the range. The >= check below drops that year's
        ' date when the range begins later in the year. The same pattern is used for each
        ' fixed-date holiday below.
        Dim currentDay As Date = New Date(m_startDate.Year, 1, 1)
        Do While currentDay <= m_endDate
            If currentDay >= m_startDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<Newyears day>")))
            currentDay = currentDay.AddYears(1)
        Loop
    End Sub

    Public Sub add_Labourdays()
        Dim currentDay As Date = New Date(m_startDate.Year, 5, 1)
        Do While currentDay <= m_endDate
            If currentDay >= m_startDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<Labour day>")))
            currentDay = currentDay.AddYears(1)
        Loop
    End Sub

    Public Sub add_Nationalholidays()
        Dim currentDay As Date = New Date(m_startDate.Year, 7, 21)
        Do While currentDay <= m_endDate
            If currentDay >= m_startDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<National holiday>")))
            currentDay = currentDay.AddYears(1)
        Loop
    End Sub

    Public Sub add_Allsaintsdays()
        Dim currentDay As Date = New Date(m_startDate.Year, 11, 1)
        Do While currentDay <= m_endDate
            If currentDay >= m_startDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<All Saints>")))
            currentDay = currentDay.AddYears(1)
        Loop
    End Sub

    Public Sub add_Christmasdays()
        Dim currentDay As Date = New Date(m_startDate.Year, 12, 25)
        Do While currentDay <= m_endDate
            If currentDay >= m_startDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<Christmas day>")))
            currentDay = currentDay.AddYears(1)
        Loop
    End Sub

    Public Sub add_Armistice()
        Dim currentDay As Date = New Date(m_startDate.Year, 11, 11)
        Do While currentDay <= m_endDate
            If currentDay >= m_startDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<Armistice>")))
            currentDay = currentDay.AddYears(1)
        Loop
    End Sub

    Public Sub add_Assumption()
        Dim currentDay As Date = New Date(m_startDate.Year, 8, 15)
        Do While currentDay <= m_endDate
            If currentDay >= m_startDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<Assumption>")))
            currentDay = currentDay.AddYears(1)
        Loop
    End Sub

    ''' <summary>
    ''' Gauss-style Easter Sunday calculation for one year. For 2024: a=10, b=0, c=1, d=4, m=0, n=5,
    ''' so day=31 and the result is 31 March. For 2025: d=23, n=6, so day=51, which becomes 20
    ''' April.
    ''' </summary>
    Private Function calcEastern(ByVal whichYear As Integer) As Date
        Dim a, b, c, d, m, n As Integer
        Dim day, month As Integer
        Dim easterDate As Date


        a = whichYear Mod 19
        b = whichYear Mod 4
        c = whichYear Mod 7
        d = (19 * a + 24) Mod 30
        m = 0 'calculate m
        ' These checks run from the highest bound to the lowest, so the last one that matches
        ' wins. For 1850 every check up to "< 1900" is true, which gives m=6. Years of 2500 and
        ' later keep m=0.
        If whichYear < 2500 Then m = 3
        If whichYear < 2300 Then m = 2
        If whichYear < 2200 Then m = 1
        If whichYear < 2100 Then m = 0
        If whichYear < 1900 Then m = 6
        If whichYear < 1800 Then m = 5
        If whichYear < 1700 Then m = 4
        n = ((2 * b + 4 * c + 6 * d + 5 + m) Mod 7)

        ' d is 0 to 29 and n is 0 to 6, so day falls between 22 and 57 before the corrections
        ' below. That keeps the result between 22 March and 25 April.
        day = 22 + d + n
        If d = 29 AndAlso n = 6 Then day = day - 7
        If d = 28 AndAlso n = 6 AndAlso a > 10 Then day = day - 7
        month = 3 'default in march
        If day > 31 Then
            month = 4 'easter moves to next month April
            day = day - 31 'corresponding day in that month
        End If
        easterDate = New Date(whichYear, month, day)
        Return easterDate
    End Function

    Public Sub add_Eastern()
        Dim currentDay As Date
        ' Each year in the range gets its own Easter. Both bounds are checked, because the first
        ' and last years may only be partly covered.
        For i = m_startDate.Year To m_endDate.Year
            currentDay = New Date()
            currentDay = calcEastern(i)
            'eastern monday is one day after eastern sunday
            currentDay = currentDay.AddDays(1)
            If currentDay >= m_startDate AndAlso currentDay <= m_endDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<Easter monday>")))
        Next
    End Sub

    Public Sub add_AscensionDays()
        Dim currentDay As Date
        For i = m_startDate.Year To m_endDate.Year
            currentDay = New Date()
            currentDay = calcEastern(i)
            'ascansion is 39 days after eastern sunday
            currentDay = currentDay.AddDays(39)
            ' For Easter on 31 March 2024, this gives 9 May 2024.
            If currentDay >= m_startDate AndAlso currentDay <= m_endDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<Ascension day>")))
        Next
    End Sub


    Public Sub add_Whitmondays()
        Dim currentDay As Date
        For i = m_startDate.Year To m_endDate.Year
            currentDay = New Date()
            currentDay = calcEastern(i)
            'whit is 50 days after eastern sunday
            currentDay = currentDay.AddDays(50)
            If currentDay >= m_startDate AndAlso currentDay <= m_endDate Then m_ExceptionDates.Add(New cExceptionDates(currentDay, mMessages.translateEntry("<Whit monday>")))
        Next
    End Sub

    Public Sub add_annual_holidays()
        'if no annual holidays are defined, we do not need to look for them
        If m_Holidays Is Nothing Then Exit Sub
        If m_Holidays.myAnnualHolidays Is Nothing Then Exit Sub
        ' An empty array has an upper bound of -1, so no periods means no loop.
        If (m_Holidays.myAnnualHolidays).GetUpperBound(0) > -1 Then
            Dim tempStartDate, tempEndDate As Date
            For i = Math.Max(1, m_startDate.Year - 1) To m_endDate.Year
                For j = 0 To m_Holidays.myAnnualHolidays.GetUpperBound(0)
                    ' A stored day that does not exist in year i, for example 29 February in a
                    ' non-leap year, becomes the last day of that month. A period ending before it
                    ' starts crosses New Year and ends in the next year, so the loop starts a year early.
                    tempStartDate = annualDate(i, m_Holidays.myAnnualHolidays(j).startMonth, m_Holidays.myAnnualHolidays(j).startDay)
                    tempEndDate = annualDate(i, m_Holidays.myAnnualHolidays(j).endMonth, m_Holidays.myAnnualHolidays(j).endDay)
                    If tempEndDate < tempStartDate Then tempEndDate = annualDate(i + 1, m_Holidays.myAnnualHolidays(j).endMonth, m_Holidays.myAnnualHolidays(j).endDay)
                    ' Skips periods that do not overlap the search range. With a range of 10–20
                    ' July, a period of 15 July–5 August is kept, and only 15–20 July is added.
                    If Not (m_startDate <= tempEndDate AndAlso m_endDate >= tempStartDate) Then
                        Continue For
                    End If
                    ' Either branch starts at the later of the period start and the range start.
                    ' Both stop at whichever end comes first.
                    If tempStartDate < m_startDate Then
                        'startdate is before start search period
                        Dim currentday As Date = m_startDate
                        'search until enddate or end search period
                        Do While currentday <= tempEndDate AndAlso currentday <= m_endDate
                            m_ExceptionDates.Add(New cExceptionDates(currentday, m_Holidays.myAnnualHolidays(j).comment))
                            currentday = currentday.AddDays(1)
                        Loop
                    Else
                        'startdate after start search period
                        Dim currentday As Date = tempStartDate
                        'search until enddate or end search period
                        Do While currentday <= tempEndDate AndAlso currentday <= m_endDate
                            m_ExceptionDates.Add(New cExceptionDates(currentday, m_Holidays.myAnnualHolidays(j).comment))
                            currentday = currentday.AddDays(1)
                        Loop
                    End If
                Next
            Next
        End If
    End Sub

    Private Function annualDate(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer) As Date
        Return New Date(year, month, Math.Min(day, Date.DaysInMonth(year, month)))
    End Function

    Public Sub add_fixed_holidays()
        '----------------------------------------------------------------------------------------------
        ' Description:  when an exceptiondate is filled in via 
        '               right click on a specific date in calendar, it becomes a fixed exceptiondate
        '               fixed exceptiondates have a subscriptionid with value -1
        '               this procedure gets all the fixed holidays and adds them to the chaincollection
        '
        ' Parameters: none
        ' Return: none
        ' Date: zo 22/02/2009
        '----------------------------------------------------------------------------------------------
        Try
            'get all the fixed holidays between startdate and enddate
            ' start/enddate are included in query
            Dim subs_holidays As DataTable = New DataTable
            'faulty code last holiday fix does not need to be included
            subs_holidays = SubscriptionExceptionsTableAdapter.GetDataByNegativeSubidAndDate(m_startDate.AddDays(-1), m_endDate.AddDays(1))
            'if none return
            If (subs_holidays.Rows.Count <= 0) Then Exit Sub
            'for every row in result -> add as a holiday
            For Each row As DataRow In subs_holidays.Rows
                ' Rows are added without being checked again against m_startDate and m_endDate.
                ' Every row the query returns for the bounds passed above, which are one day wider
                ' on each side, ends up in the list.
                m_ExceptionDates.Add(New cExceptionDates(mc_date(row("date")), mc_str(row("remark"))))
            Next
        Catch ex As Exception
            ' The error is logged and not rethrown. Days added earlier stay in the list, and so do
            ' rows processed before the failure.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while getting fixed holidays>"))
        End Try
    End Sub
    Public Sub add_customer_fixed_holidays()
        '----------------------------------------------------------------------------------------------
        ' Description: this procedure is used for customers with special holidays
        '               they are linked via customerid
        ' Parameters: none
        ' Return: none
        ' Date: zo 22/02/2009
        '----------------------------------------------------------------------------------------------
        Try
            'get all the fixed holidays between startdate and enddate
            ' start/enddate are included in query
            Dim customer_holidays As DataTable = New DataTable
            'faulty code last holiday fix does not need to be included
            customer_holidays = CustomerHolidaysTableAdapter.GetDataByCustomerBetweenDates(m_customerId, m_startDate.AddDays(-1), m_endDate.AddDays(1))
            'if none return
            If customer_holidays.Rows.Count <= 0 Then Exit Sub
            'for every row in result -> add as a holiday
            For Each row As DataRow In customer_holidays.Rows
                ' Same as add_fixed_holidays: whatever the query returns for the widened bounds is
                ' added unchecked.
                m_ExceptionDates.Add(New cExceptionDates(mc_date(row("date")), mc_str(row("remark"))))
            Next
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while getting fixed customer holidays>"))
        End Try
    End Sub
End Class
