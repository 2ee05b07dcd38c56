Imports Microsoft.Win32

''' <summary>
''' Holds the shared caption and message tables. Each new instance reloads both for the language
''' stored in the registry.
''' </summary>
Public Class pAllLanguages

    ' ****** Declaration of needed variables ****** '
    Private Shared m_languageFile As pLanguageFile
    Private Shared m_Messages As pLanguageFile
    Private Const sRegKey As String = "SOFTWARE\Bumper.be\SimplyFact"
    Private m_setLanguage As String
    Private m_lastBackup As DateTime

    ' *** Constructors *** '
    ' Blank constructor
    ' loads only language
    Public Sub New()
        ' If neither registry hive has the key, neither table is replaced, so the shared
        ' properties keep their earlier values or stay Nothing.
        If ReadRegistry() Then
            m_languageFile = New pLanguageFile(m_setLanguage & ".txt", m_setLanguage)
            m_Messages = New pLanguageFile("messages.txt", m_setLanguage)
        End If


    End Sub

    ' *** Properties *** '
    ' For output
    Public Shared Property languagefile As pLanguageFile
        Get
            Return m_languageFile
        End Get
        Set(ByVal value As pLanguageFile)
            m_languageFile = value
        End Set
    End Property
    ' *** Properties *** '
    ' For output
    Public Shared Property mMessages As pLanguageFile
        Get
            Return m_Messages
        End Get
        Set(ByVal value As pLanguageFile)
            m_Messages = value
        End Set
    End Property


    Private Function ReadRegistry() As Boolean
        ' Check if it is locally set up
        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(sRegKey, False)

        ' And otherwise for the user himself
        If rk Is Nothing Then
            ' The machine-wide setting takes precedence. The current user's key is read only when
            ' HKEY_LOCAL_MACHINE has none.
            rk = Registry.CurrentUser.OpenSubKey(sRegKey, False)
        End If

        ' Check if the information was gathered
        If rk IsNot Nothing Then
            ' A key without a Language value falls back to English. The name selects the language
            ' folder and, for captions, the file "<language>.txt".
            m_setLanguage = rk.GetValue("Language", "English")
            rk.Close()
        Else
            MsgBox("Registry is not set for: HKEY_LOCAL_MACHINE\SOFTWARE\Bumper.be\SimplyFact.", MsgBoxStyle.Critical)
            Return False
        End If
        Return True
    End Function

End Class
