''' <summary>
''' Carries one payment reminder in memory: its id, the invoice it belongs to, its date and a
''' surcharge. Both constructors set the invoice id and surcharge to 0 and the date to today with
''' the time part removed, and the parameterless one also sets the id to 0. The id has no setter,
''' and nothing here touches a database.
''' </summary>
Public Class cReminder

    Private m_myId As Long
    Private m_myInvId As Long
    Private m_myDate As Date
    Private m_mySurcharge As Double

    Public Sub New()
        m_myId = 0
        m_myInvId = 0
        m_myDate = Now.Date
        m_mySurcharge = 0
    End Sub

    Public Sub New(ByVal whichId As Long)
        m_myId = whichId
        m_myInvId = 0
        m_myDate = Now.Date
        m_mySurcharge = 0
    End Sub

    Public ReadOnly Property myId() As Long
        Get
            Return m_myId
        End Get
    End Property

    Public Property myInvId() As Long
        Get
            Return m_myInvId
        End Get
        Set(ByVal value As Long)
            m_myInvId = value
        End Set
    End Property

    Public Property myDate() As Date
        Get
            Return m_myDate
        End Get
        Set(ByVal value As Date)
            m_myDate = value
        End Set
    End Property
    Public Property mySurcharge() As Double
        Get
            Return m_mySurcharge
        End Get
        Set(ByVal value As Double)
            m_mySurcharge = value
        End Set
    End Property

End Class
