Imports System.drawing

<Serializable()> _
Public Class s_MarkableItem
    ''' <summary>
    ''' Name and value start as empty strings, not Nothing, so readers can compare or join them
    ''' without a null check.
    ''' </summary>
    Private m_ItemName As String = ""
    Private m_ItemValue As String = ""
    ''' <summary>
    ''' Items are gray until a color is chosen.
    ''' </summary>
    Private m_ChosenColor As Color = Color.Gray
    Public Property ItemName() As String
        Get
            Return m_ItemName
        End Get
        Set(ByVal value As String)
            m_ItemName = value
        End Set
    End Property
    Public Property ItemValue() As String
        Get
            Return m_ItemValue
        End Get
        Set(ByVal value As String)
            m_ItemValue = value
        End Set
    End Property
    ''' <summary>
    ''' Color is a structure, so reading this returns a copy; changing that copy does not alter the
    ''' stored color unless it is assigned back.
    ''' </summary>
    Public Property ChosenColor() As Color
        Get
            Return m_ChosenColor
        End Get
        Set(ByVal value As Color)
            m_ChosenColor = value
        End Set
    End Property
End Class
