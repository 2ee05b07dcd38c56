''' <summary>
''' Serializable description of an installable document template: its name, description, document
''' type, a reminder flag, the list of files it brings and the lowest application version it needs.
''' It only stores these values; nothing here copies files or compares versions. None of the fields
''' has an initializer, so the strings and the file array stay Nothing until they are set.
''' </summary>
<Serializable()> _
Public Class s_TemplateInstaller
    Private m_templateName As String
    Private m_templateDescription As String
    Private m_templateType As typeOfDoc
    Private m_isReminder As Boolean
    ''' <summary>
    ''' File names belonging to the template; the getter returns the stored array itself, so edits
    ''' made through it change this object.
    ''' </summary>
    Private m_templateFiles As String()
    ''' <summary>
    ''' Kept as text and not parsed or checked here; any version comparison falls to the code that
    ''' reads it.
    ''' </summary>
    Private m_minAppVersion As String

    Public Property templateName() As String
        Get
            Return m_templateName
        End Get
        Set(ByVal value As String)
            m_templateName = value
        End Set
    End Property

    Public Property templateDescription() As String
        Get
            Return m_templateDescription
        End Get
        Set(ByVal value As String)
            m_templateDescription = value
        End Set
    End Property
    Public Property isReminder() As Boolean
        Get
            Return m_isReminder
        End Get
        Set(ByVal value As Boolean)
            m_isReminder = value
        End Set
    End Property
    Public Property templateType() As typeOfDoc
        Get
            Return m_templateType
        End Get
        Set(ByVal value As typeOfDoc)
            m_templateType = value
        End Set
    End Property
    Public Property templateFiles() As String()
        Get
            Return m_templateFiles
        End Get
        Set(ByVal value As String())
            m_templateFiles = value
        End Set
    End Property
    Public Property minAppVersion() As String
        Get
            Return m_minAppVersion
        End Get
        Set(ByVal value As String)
            m_minAppVersion = value
        End Set
    End Property
End Class
