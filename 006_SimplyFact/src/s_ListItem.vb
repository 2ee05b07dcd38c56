''' <summary>
''' Serializable wrapper around an array of cListItem, so the whole list can be saved and restored
''' as one object.
''' </summary>
<Serializable()> _
Public Class s_ListItem
    Private m_myListItems As cListItem()
    Public Property myListItems() As cListItem()
        Get
            Return m_myListItems
        End Get
        Set(ByVal value() As cListItem)
            m_myListItems = value
        End Set
    End Property
End Class
