Imports System.ComponentModel
Imports System.Collections

''' <summary>
''' Binding list of export products that grids can sort by any column. It follows the same sort
''' pattern as the other sortable lists.
''' </summary>
Public Class cSortableSubscriptionExportProduct
    Inherits BindingList(Of cSubscription_Export_Product)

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
        Dim newItem As New cSubscription_Export_Product
        Me.Add(newItem)
        Return newItem
    End Function

    ' Now that our list supports sorting, we need to override
    ' some properties and methods.
    Protected Overrides Sub ApplySortCore(ByVal prop As PropertyDescriptor, ByVal direction As ListSortDirection)
        ' we'll only sort the Collection if the underlying Items property is a 
        ' List(T)
        Dim itemsList As List(Of cSubscription_Export_Product) = TryCast(Me.Items, List(Of cSubscription_Export_Product))

        ' When Items is not a List(Of T), nothing is sorted and the list is marked unsorted. A
        ' Reset is still raised.
        If (Not itemsList Is Nothing) Then
            ' Set the direction.
            m_SortDirection = direction
            m_SortProperty = prop
            ' Create a comparer class, and sort the List.
            Dim PropComparer As New PropertyComparer(Of cSubscription_Export_Product)(prop, direction)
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
        ' Clearing the flag leaves the items in their current, sorted order.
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
    ''' <summary>
    ''' Returns the wrapped list itself, not a copy. Changes made through it raise no ListChanged
    ''' events. The result is Nothing if Items is not a List(Of T).
    ''' </summary>
    Public Function returnMembers() As List(Of cSubscription_Export_Product)
        Dim itemsList As List(Of cSubscription_Export_Product) = TryCast(Me.Items, List(Of cSubscription_Export_Product))

        Return itemsList
    End Function
    ''' <summary>
    ''' MemberwiseClone is shallow. The clone shares the same underlying item list and the same item
    ''' objects, so adding or removing through either one affects both.
    ''' </summary>
    Public Function cloneme() As cSortableSubscriptionExportProduct
        Dim newClass As cSortableSubscriptionExportProduct = DirectCast(Me.MemberwiseClone, cSortableSubscriptionExportProduct)
        Return newClass
    End Function
End Class
