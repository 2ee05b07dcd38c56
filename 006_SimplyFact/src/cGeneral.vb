''' <summary>
''' Keeps two shared language files: a default one and one built from messages.txt. Creating any
''' instance replaces both shared values, so they are Nothing until the first instance is
''' constructed. The shared setters can swap either file at any time for all callers.
''' </summary>
Public Class cGeneral

    'general family variables to load language file
    Private Shared m_languageFile As languageFile
    Private Shared m_Messages As languageFile

    Sub New()
        m_languageFile = New languageFile
        m_Messages = New languageFile("messages.txt")
    End Sub

    ''' <summary>
    ''' Language file
    ''' </summary>
    Public Shared Property languagefile() As languageFile
        Get
            Return m_languageFile
        End Get
        Set(ByVal value As languageFile)
            m_languageFile = value
        End Set
    End Property

    Public Shared Property mMessages() As languageFile
        Get
            Return m_Messages
        End Get
        Set(ByVal value As languageFile)
            m_Messages = value
        End Set
    End Property
End Class
