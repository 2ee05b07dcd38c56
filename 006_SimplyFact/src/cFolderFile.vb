''' <summary>
''' Holds a file name and a file path exactly as passed to the constructor and exposes both
''' read-only. It does no checking that the two belong together or that the file exists.
''' </summary>
Public Class cFolderFile
    Private m_fileName As String
    Private m_filePath As String

    Sub New(ByVal whichFileName As String, ByVal whichFilePath As String)
        m_fileName = whichFileName
        m_filePath = whichFilePath
    End Sub
    Public ReadOnly Property fileName() As String
        Get
            Return m_fileName
        End Get
    End Property
    Public ReadOnly Property filePath() As String
        Get
            Return m_filePath
        End Get
    End Property
End Class
