''' <summary>
''' Pairs a description text with a Long year type value, both set once by the constructor and only
''' readable afterwards.
''' </summary>
Public Class cYearType

    Private m_Description As String
    Private m_YearType As Long

    Public Sub New(ByVal description As String, ByVal yeartype As Long)
        m_Description = description
        m_YearType = yeartype
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return m_Description
        End Get
    End Property

    Public ReadOnly Property YearType() As Long
        Get
            Return m_YearType
        End Get
    End Property
End Class
