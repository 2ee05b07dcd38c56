''' <summary>
''' Pairs a file location with its last write date. Both are set only by the two-argument
''' constructor and are read-only afterwards, so the parameterless constructor leaves them as
''' Nothing and Date.MinValue.
''' </summary>
Public Class cFile
    Private m_fileLocation As String
    Private m_lastWriteDate As Date

    Sub New()
    End Sub
    Sub New(ByVal fileloc As String, ByVal lastWDate As Date)
        m_fileLocation = fileloc
        m_lastWriteDate = lastWDate
    End Sub

    Public ReadOnly Property fileLocation() As String
        Get
            Return m_fileLocation
        End Get
    End Property

    Public ReadOnly Property lastWriteDate() As Date
        Get
            Return m_lastWriteDate
        End Get
    End Property

End Class
