Imports System.ComponentModel
Imports System.Collections

''' <summary>
''' Binding list of subscription invoices that grids can sort by any column.
''' </summary>
Public Class cSortableSubscriptionInvoice
    Inherits BindingList(Of cSubscriptionInvoice)

    ' flag to indicate that the List is sorted
    Dim m_Sorted As Boolean
    ' direction of the sort
    Dim m_SortDirection As ListSortDirection
    ' property for sorting
    Dim m_SortProperty As PropertyDescriptor

    Public Sub New()
        ' In the constructor, m_Sorted is set to false.
        m_Sorted = False
    End Sub

    ' This method is called by the bases class. It is used to add
    ' a new item to the Collection.
    Protected Overrides Function AddNewCore() As Object
        Dim newItem As New cSubscriptionInvoice
        Me.Add(newItem)
        Return newItem
    End Function

    ' Now that our list supports sorting, we need to override
    ' some properties and methods.
    Protected Overrides Sub ApplySortCore(ByVal prop As PropertyDescriptor, ByVal direction As ListSortDirection)
        ' we'll only sort the Collection if the underlying Items property is a 
        ' List(T)
        Dim itemsList As List(Of cSubscriptionInvoice) = TryCast(Me.Items, List(Of cSubscriptionInvoice))

        ' Bound controls receive a Reset after every sort request, whether or not any sorting took
        ' place.
        If (Not itemsList Is Nothing) Then
            ' Set the direction.
            m_SortDirection = direction
            m_SortProperty = prop
            ' Create a comparer class, and sort the List.
            Dim PropComparer As New PropertyComparer(Of cSubscriptionInvoice)(prop, direction)
            ' List.Sort is not stable, so invoices with equal values in the sort column may change
            ' their relative order.
            itemsList.Sort(PropComparer)
            m_Sorted = True
        Else
            m_Sorted = False
        End If

        ' let all bound controls know that the Collection
        ' has changed.
        Me.OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

    ' Specifies whether the list can be sorted. We always return true. 
    Protected Overrides ReadOnly Property SupportsSortingCore() As Boolean
        Get
            ' Always True, even when Items cannot be sorted because it is not a List(Of T).
            Return True
        End Get
    End Property

    ' Called to find out whether the list is currently sorted.
    Protected Overrides ReadOnly Property IsSortedCore() As Boolean
        Get
            Return m_Sorted
        End Get
    End Property

    ' the RemoveSortCore resets the sort
    Protected Overrides Sub RemoveSortCore()
        ' The previous order is not kept, so removing the sort only clears the flag.
        m_Sorted = False
    End Sub
    Protected Overrides ReadOnly Property SortDirectionCore() As ListSortDirection
        Get
            Return m_SortDirection
        End Get
    End Property

    Protected Overrides ReadOnly Property SortPropertyCore() As PropertyDescriptor
        Get
            Return m_SortProperty
        End Get
    End Property
End Class
