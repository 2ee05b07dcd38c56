''' <summary>
''' Holds one month entry as a pair of strings, a text to show and a value to use. Both are given to
''' the constructor and can be changed afterwards through their properties.
''' </summary>
Public Class cMonths

    Private m_monthDisplay As String
    Private m_monthValue As String

    Sub New(ByVal mDisplay As String, ByVal mValue As String)
        m_monthDisplay = mDisplay
        m_monthValue = mValue
    End Sub

    Public Property monthDisplay() As String
        Get
            Return m_monthDisplay
        End Get
        Set(ByVal whichDisplay As String)
            m_monthDisplay = whichDisplay
        End Set
    End Property

    Public Property monthValue() As String
        Get
            Return m_monthValue
        End Get
        Set(ByVal whichmValue As String)
            m_monthValue = whichmValue
        End Set
    End Property

End Class
