''' <summary>
''' Stores one recurring holiday period as start and end day-month pairs with a free-text comment,
''' and checks whether a proposed date range would overlap it. The month numbers also drive the
''' read-only month-name properties through MonthName. Overlap checking places the stored days in
''' the year 2000, a leap year so a 29 February holiday still builds, and handles periods that wrap
''' past New Year.
''' </summary>
<Serializable()> _
Public Class s_AnnualHoliday

    Private m_startDay As Integer
    Private m_endDay As Integer
    Private m_startMonth As Integer
    Private m_endMonth As Integer
    Private m_comment As String

    Public Property startDay() As Integer
        Get
            Return m_startDay
        End Get
        Set(ByVal value As Integer)
            m_startDay = value
        End Set
    End Property
    Public ReadOnly Property startMonthDisplay() As String
        Get
            Return MonthName(m_startMonth)
        End Get
    End Property
    Public Property endDay() As Integer
        Get
            Return m_endDay
        End Get
        Set(ByVal value As Integer)
            m_endDay = value
        End Set
    End Property
    Public ReadOnly Property endMonthDisplay() As String
        Get
            Return MonthName(m_endMonth)
        End Get
    End Property

    Public Property comment() As String
        Get
            Return m_comment
        End Get
        Set(ByVal value As String)
            m_comment = value
        End Set
    End Property

    Public Property startMonth() As Integer
        Get
            Return m_startMonth
        End Get
        Set(ByVal value As Integer)
            m_startMonth = value
        End Set
    End Property
    Public Property endMonth() As Integer
        Get
            Return m_endMonth
        End Get
        Set(ByVal value As Integer)
            m_endMonth = value
        End Set
    End Property
    ''' <summary>
    ''' Returns False on any overlap, inclusive at both ends; the new dates are compared as given
    ''' against holiday dates built in 2000, and a month or day outside the calendar makes the
    ''' DateTime constructor throw.
    ''' </summary>
    Public Function validNewDateRange(ByVal newStart As DateTime, ByVal newEnd As DateTime) As Boolean
        Dim myStart As New DateTime(CInt("2000"), m_startMonth, m_startDay)
        Dim myEnd As New DateTime(CInt("2000"), m_endMonth, m_endDay)
        ' A wrapped period such as 20 December to 5 January gives 2000-12-20 and 2000-01-05; it is
        ' tested first against 1999-12-20..2000-01-05, then against 2000-12-20..2001-01-05.
        If myEnd < myStart Then
            If (newStart <= myEnd) AndAlso (newEnd >= myStart.AddYears(-1)) Then
                Return False
            End If
            myEnd = myEnd.AddYears(1)
        End If
        If (newStart <= myEnd) AndAlso (newEnd >= myStart) Then
            Return False
        End If
        Return True
    End Function

End Class
