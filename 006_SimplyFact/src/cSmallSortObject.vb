''' <summary>
''' Pairs a document id with up to three values of any type, all fixed at construction and exposed
''' read-only. Values that are not passed stay Nothing. The class holds no comparison logic, so how
''' the items are ordered is decided by whatever code sorts these objects.
''' </summary>
Public Class cSmallSortObject
    Private m_docId As Long
    Private mSortableItem1 As Object
    Private mSortableItem2 As Object
    Private mSortableItem3 As Object

    Public Sub New(ByVal whichDocId As Long, Optional ByVal sortItem1 As Object = Nothing, Optional ByVal sortItem2 As Object = Nothing, Optional ByVal sortItem3 As Object = Nothing)
        m_docId = whichDocId
        mSortableItem1 = sortItem1
        mSortableItem2 = sortItem2
        mSortableItem3 = sortItem3
    End Sub

    Public ReadOnly Property docId() As Long
        Get
            Return m_docId
        End Get
    End Property

    Public ReadOnly Property sortableItem1() As Object
        Get
            Return mSortableItem1
        End Get
    End Property

    Public ReadOnly Property sortableItem2() As Object
        Get
            Return mSortableItem2
        End Get
    End Property

    Public ReadOnly Property sortableItem3() As Object
        Get
            Return mSortableItem3
        End Get
    End Property

End Class
