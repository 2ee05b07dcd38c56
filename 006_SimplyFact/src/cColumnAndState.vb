''' <summary>
''' Carries a column's title, header text and ColumnState, set together through the constructor and
''' changeable afterwards. returnState turns the state into text. Its getter answers "hidden" when
''' state is ColumnState.hidden and "visible" for any other value. A value assigned through its
''' setter is stored but never read back.
''' </summary>
Public Class cColumnAndState
    Private m_title As String
    Private m_header As String
    Private m_state As ColumnState
    Private m_returnState As String

#Region "constructors"
    Public Sub New(ByVal Title As String, ByVal Header As String, ByVal State As ColumnState)
        m_title = Title
        m_state = State
        m_header = Header
    End Sub
#End Region
#Region "get/set"
    Public Property title() As String
        Get
            Return m_title
        End Get
        Set(ByVal value As String)
            m_title = value
        End Set
    End Property

    Public Property header() As String
        Get
            Return m_header
        End Get
        Set(ByVal value As String)
            m_header = value
        End Set
    End Property

    Public Property state() As ColumnState
        Get
            Return m_state
        End Get
        Set(ByVal value As ColumnState)
            m_state = value
        End Set
    End Property

    Public Property returnState() As String
        Set(ByVal value As String)
            m_returnState = value
        End Set
        Get
            If m_state = ColumnState.hidden Then
                Return "hidden"
            Else
                Return "visible"
            End If
        End Get
    End Property
#End Region
End Class
