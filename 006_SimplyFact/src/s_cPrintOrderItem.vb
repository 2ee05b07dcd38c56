''' <summary>
''' Serializable entry in a print order list holding two name strings and two value strings, all
''' starting empty. The read-only displayItem joins the two names into one label, and valueItem
''' returns the object itself, which suits list controls that take separate display and value
''' members.
''' </summary>
<Serializable()> _
Public Class s_cPrintOrderItem
    Private m_myNameName As String = ""
    Private m_myValueName As String = ""
    Private m_myNameValue As String = ""
    Private m_myValueValue As String = ""
    Public Property myNameName() As String
        Get
            Return m_myNameName
        End Get
        Set(ByVal value As String)
            m_myNameName = value
        End Set
    End Property
    Public Property myValueName() As String
        Get
            Return m_myValueName
        End Get
        Set(ByVal value As String)
            m_myValueName = value
        End Set
    End Property
    Public Property myNameValue() As String
        Get
            Return m_myNameValue
        End Get
        Set(ByVal value As String)
            m_myNameValue = value
        End Set
    End Property
    Public Property myValueValue() As String
        Get
            Return m_myValueValue
        End Get
        Set(ByVal value As String)
            m_myValueValue = value
        End Set
    End Property
    ''' <summary>
    ''' Joins the two name fields with a comma and a space, e.g. "Customer" and "Address" give
    ''' "Customer, Address"; empty names still leave the separator.
    ''' </summary>
    Public ReadOnly Property displayItem() As String
        Get
            Return m_myNameName & ", " & m_myValueName
        End Get
    End Property

    ''' <summary>
    ''' Returns this same instance, so a control using this as its value member gets the item
    ''' object, not one of its strings.
    ''' </summary>
    Public ReadOnly Property valueItem() As s_cPrintOrderItem
        Get
            Return Me
        End Get
    End Property

End Class
