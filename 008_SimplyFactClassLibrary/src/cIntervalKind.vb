' Checks an interval kind against a fixed list and pairs it with a display name looked up in the
' shared language file. The constructor validates the kind first, then derives the name from it.
Imports System.Windows.Forms

Public Class cIntervalKind
    Dim mMessages As SimplyFactClasses.pLanguageFile = cGeneral.mMessages
    Private m_myName As String
    Private m_myKind As String

    Public Sub New(ByVal whichKind As String)

        ' An unknown kind only shows a message box; the object is still created, with myKind and
        ' myName left as Nothing.
        If Not checkKind(whichKind) Then
            MessageBox.Show(mMessages.translateEntry("<Invalid interval kind declared>"))
        Else
            m_myKind = whichKind
            setMyName()
        End If
    End Sub

    ReadOnly Property myName() As String
        Get
            myName = m_myName
        End Get
    End Property

    ReadOnly Property myKind() As String
        Get
            myKind = m_myKind
        End Get
    End Property

    Private Function checkKind(ByVal whichString As String) As Boolean
        Select Case whichString
            ' Only these five exact strings pass.
            Case "Day(s)", "Weekday(s)", "Week(s)", "Month(s)", "Year(s)"
                Return True
            Case Else
                Return False
        End Select
    End Function

    Private Sub setMyName()
        ' The lookup key is the kind wrapped in angle brackets, so "Week(s)" is looked up as
        ' "<Week(s)>".
        m_myName = mMessages.translateEntry("<" & m_myKind & ">")
    End Sub
End Class
