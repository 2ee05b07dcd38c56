''' <summary>
''' Wraps one of five fixed interval kind strings, such as "Day(s)" or "Month(s)", and pairs it with
''' a display name looked up in the shared message file under the kind wrapped in angle brackets.
''' The constructor checks the kind first; an unknown kind shows a translated message and leaves
''' both properties Nothing.
''' </summary>
Public Class cIntervalKind
    Private mMessages As languageFile = cGeneral.mMessages

    Private m_myName As String
    Private m_myKind As String

    Sub New(ByVal whichKind As String)
        If Not checkKind(whichKind) Then
            MessageBox.Show(mMessages.translateEntry("<Invalid interval kind declared>"))
            Exit Sub
        End If
        m_myKind = whichKind
        setMyName()
    End Sub

    Public ReadOnly Property myName As String
        Get
            Return m_myName
        End Get
    End Property

    Public ReadOnly Property myKind As String
        Get
            Return m_myKind
        End Get
    End Property

    Private Function checkKind(ByVal whichString As String) As Boolean
        If whichString <> "Day(s)" AndAlso whichString <> "Weekday(s)" AndAlso whichString <> "Week(s)" AndAlso whichString <> "Month(s)" AndAlso whichString <> "Year(s)" Then
            Return False
        End If
        Return True
    End Function

    Private Sub setMyName()
        m_myName = mMessages.translateEntry("<" & m_myKind & ">")
    End Sub
End Class
