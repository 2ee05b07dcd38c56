''' <summary>
''' One book year. The constructors do not check that the start date lies before the end date.
''' </summary>
Public Class cBookyear
    Private m_id As Long
    Private m_name As String
    Private m_startDate As Date
    Private m_endDate As Date

    ''' <summary>
    ''' Id 0 marks a book year that has no stored row yet.
    ''' </summary>
    Public Sub New(ByVal whichName As String, ByVal whichStartdate As Date, ByVal whichEnddate As Date)
        m_id = 0
        m_name = whichName
        m_startDate = whichStartdate
        m_endDate = whichEnddate
    End Sub

    Public Sub New(ByVal whichId As Long, ByVal whichName As String, _
                   ByVal whichStartdate As Date, ByVal whichEnddate As Date)

        m_id = whichId
        m_name = whichName
        m_startDate = whichStartdate
        m_endDate = whichEnddate
    End Sub

    Public ReadOnly Property Id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property

    Public Property startDate() As Date
        Get
            Return m_startDate
        End Get
        Set(ByVal value As Date)
            m_startDate = value
        End Set
    End Property

    Public Property endDate() As Date
        Get
            Return m_endDate
        End Get
        Set(ByVal value As Date)
            m_endDate = value
        End Set
    End Property

    ''' <summary>
    ''' Both ends are included. Date values carry a time of day, so a moment later on the end day is
    ''' outside when endDate is at midnight.
    ''' </summary>
    Public Function containsDate(ByVal toCompareDate As Date) As Boolean
        If toCompareDate < m_startDate Or toCompareDate > m_endDate Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the two periods share no date. With this year on days 10-20, days 1-9
    ''' and 21-30 are valid, while 1-10, 15-25 and 12-18 overlap.
    ''' </summary>
    Public Function isValidBookyear(ByVal toCompareBookyear As cBookyear) As Boolean
        'returns true if the added bookyear does not overlap with the existing bookyears 
        If toCompareBookyear.startDate < startDate Then
            'if the starting date is earlier than the bookyear's startdate,
            'the toCompareBooky may no end later than the bookyear's startdate
            If toCompareBookyear.endDate < startDate Then
                '*** here we have a success !
                Return True
            Else
                ' Ending on this year's start date counts as an overlap.
                Return False
            End If
        ElseIf toCompareBookyear.startDate >= startDate Then
            'if the starting date is later or equal as the bookyear's startdate,
            'the Tocompare bookyear's enddate may not be later than the bookyear's enddate
            If toCompareBookyear.endDate <= endDate Then
                ' The compared period lies inside this year, or ends on the same day.
                Return False
            ElseIf toCompareBookyear.startDate <= endDate Then
                'the tocompare end date is before the current endate,
                'so they overlap
                'note that the tocompare startdate is already checked above.
                Return False
            Else
                '*** here we have a success !
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
