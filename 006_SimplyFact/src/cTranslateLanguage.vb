''' <summary>
''' Holds the name of one translation language, set by the constructor or the name property; the
''' parameterless constructor leaves it Nothing.
''' </summary>
Public Class cTranslateLanguage

    Private m_name As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal Name As String)
        m_name = Name
    End Sub

    ''' <summary>
    ''' Same as FileName
    ''' </summary>
    Public Property name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property

End Class
