''' <summary>
''' Pairs an arbitrary display object with an arbitrary value object, both fixed at construction;
''' the parameterless constructor leaves both Nothing. The class is marked serializable.
''' </summary>
<Serializable()> _
Public Class cListItem
    Private m_myName As Object
    Private m_myValue As Object

    Public Sub New()
    End Sub
    Public Sub New(ByVal whichName As Object, ByVal whichValue As Object)
        m_myName = whichName
        m_myValue = whichValue
    End Sub

    Public ReadOnly Property myName() As Object
        Get
            Return m_myName
        End Get
    End Property

    Public ReadOnly Property myValue() As Object
        Get
            Return m_myValue
        End Get
    End Property
End Class
