' Loads the shared language and message files, choosing the language from a registry value looked
' up under the local machine hive, then the current user hive. The two shared properties expose
' these files to other code. They stay unset if neither registry key exists.
Imports SimplyFactClasses


Public Class cGeneral
    Private Shared m_languageFile As pLanguageFile
    Private Shared m_Messages As pLanguageFile
    Private Const sRegKey As String = "SOFTWARE\Bumper.be\SimplyFact"
    Private m_setLanguage As String

    Public Sub New()
        ' On failure the shared fields keep any files an earlier instance loaded.
        If ReadRegistry() = True Then
            cGeneral.m_languageFile = New SimplyFactClasses.pLanguageFile(m_setLanguage & ".txt", m_setLanguage)
            cGeneral.m_Messages = New SimplyFactClasses.pLanguageFile("messages.txt", m_setLanguage)
        End If
    End Sub
#Region "Property"
    Public Shared Property languagefile() As pLanguageFile
        Get
            Return m_languageFile
        End Get
        Set(ByVal Value As pLanguageFile)
            m_languageFile = Value
        End Set
    End Property
    Public Shared Property mMessages() As pLanguageFile
        Get
            Return m_Messages
        End Get
        Set(ByVal Value As pLanguageFile)
            m_Messages = Value
        End Set
    End Property
#End Region
#Region "Functions"
    Private Function ReadRegistry() As Boolean
        Dim rKey As Microsoft.Win32.RegistryKey

        ' Opened read-only. The current-user key is only a fallback when the machine key is
        ' absent.
        rKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(sRegKey, False)
        If rKey Is Nothing Then
            rKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(sRegKey, False)
        End If

        If Not rKey Is Nothing Then
            ' A missing Language value defaults to English, so English.txt is loaded.
            m_setLanguage = CType(rKey.GetValue("Language", "English"), String)
            rKey.Close()
        Else
            MsgBox("Registry is not set for: HKEY_LOCAL_MACHINE\SOFTWARE\Bumper.be\SimplyFact.", MsgBoxStyle.Critical)
            Return False
        End If
        Return True
    End Function
#End Region
End Class
