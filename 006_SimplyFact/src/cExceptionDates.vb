''' <summary>
''' Immutable pairing of a date with a comment, set once in the constructor and exposed only through
''' read-only properties.
''' </summary>
Public Class cExceptionDates

    Private m_theDate As Date
    Private m_theComment As String
#Region "Constructors"
    Sub New(ByVal whichDate As Date, ByVal whichComment As String)
        m_theDate = whichDate
        m_theComment = whichComment
    End Sub
#End Region

    Public ReadOnly Property theDate As Date
        Get
            Return m_theDate
        End Get
    End Property
    Public ReadOnly Property theComment As String
        Get
            Return m_theComment
        End Get
    End Property
End Class
