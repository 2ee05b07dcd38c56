''' <summary>
''' Serializable description of one grid column: its title, header text, width and hidden or visible
''' state, with a string form of that state for display or binding.
''' </summary>
<Serializable()> _
Public Class s_ColumnAndState


    Private m_title As String = ""
    ''' <summary>
    ''' New columns start hidden and 100 units wide, with empty title and header strings rather than
    ''' Nothing.
    ''' </summary>
    Private m_state As ColumnState = ColumnState.hidden
    Private m_header As String = ""
    Private m_width As Integer = 100
    <NonSerialized()> Private m_returnState As String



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
    Public Property width() As Integer
        Get
            Return m_width
        End Get
        Set(ByVal value As Integer)
            m_width = value
        End Set
    End Property
    ''' <summary>
    ''' Reading ignores the stored string and derives the text from state: hidden gives "hidden" and
    ''' every other ColumnState gives "visible". The written value is kept only in a field excluded
    ''' from serialization.
    ''' </summary>
    Public Property returnState() As String
        Get
            If m_state = ColumnState.hidden Then
                Return "hidden"
            Else
                Return "visible"
            End If
        End Get
        Set(ByVal value As String)
            m_returnState = value
        End Set
    End Property
End Class
