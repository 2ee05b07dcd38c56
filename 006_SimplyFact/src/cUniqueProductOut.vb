''' <summary>
''' Records a product id with a flag for whether it occurs more than once and a count. The
''' one-argument constructor starts as not multiple with count 0. The id is fixed after
''' construction, while the flag and the count can be changed separately. A count can be set while
''' multiple stays False.
''' </summary>
Public Class cUniqueProductOut

    Private m_prodid As Long '//prodId
    Private m_multiple As Boolean
    Private m_multipleCount As Long

    Public Sub New(ByVal which_prodid As Long)
        m_prodid = which_prodid
        m_multiple = False
        m_multipleCount = 0
    End Sub

    Public Sub New(ByVal which_prodid As Long, ByVal is_multiple As Boolean, ByVal nrMultipleCount As Long)
        m_prodid = which_prodid
        m_multiple = is_multiple
        m_multipleCount = nrMultipleCount
    End Sub

    Public ReadOnly Property prodid() As Long
        Get
            Return m_prodid
        End Get
    End Property

    Public Property multiple() As Boolean
        Get
            Return m_multiple
        End Get
        Set(ByVal set_multiple As Boolean)
            m_multiple = set_multiple
        End Set
    End Property

    Public Property multipleCount() As Long
        Get
            Return m_multipleCount
        End Get
        Set(ByVal set_count As Long)
            m_multipleCount = set_count
        End Set
    End Property
End Class
