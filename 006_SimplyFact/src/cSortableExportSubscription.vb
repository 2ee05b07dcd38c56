Imports System.ComponentModel
Imports System.Collections

''' <summary>
''' Binding list for export subscription lines that grids can sort by any column. checkIfPresent
''' merges a line into an existing one for the same debtor and month.
''' </summary>
Public Class cSortableExportSubscription
    Inherits BindingList(Of cExportSubscription)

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
        Dim newItem As New cExportSubscription
        Me.Add(newItem)
        Return newItem
    End Function
    ' Now that our list supports sorting, we need to override
    ' some properties and methods.
    Protected Overrides Sub ApplySortCore(ByVal prop As PropertyDescriptor, ByVal direction As ListSortDirection)
        ' we'll only sort the Collection if the underlying Items property is a 
        ' List(T)
        Dim itemsList As List(Of cExportSubscription) = TryCast(Me.Items, List(Of cExportSubscription))

        ' Sorting only happens when Items is a List(Of T). Otherwise the list is marked unsorted,
        ' but bound controls still get a Reset.
        If (Not itemsList Is Nothing) Then
            ' Set the direction.
            m_SortDirection = direction
            m_SortProperty = prop
            ' Create a comparer class, and sort the List.
            Dim PropComparer As New PropertyComparer(Of cExportSubscription)(prop, direction)
            ' List.Sort is not stable, so rows with equal values in the sort column may swap
            ' places.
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
        ' Only the flag is cleared. The items keep their sorted order, because the previous order
        ' is never stored.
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
    ''' All four keys (debit key, debit number, month, year) must match. Only the first matching
    ''' member absorbs the totals, and True is returned. On False the list is unchanged.
    ''' </summary>
    Public Function checkIfPresent(ByVal whichExportSubscription As cExportSubscription) As Boolean
        For Each member As cExportSubscription In Me.Items
            If member.myDebitKey = whichExportSubscription.myDebitKey _
                    AndAlso member.myDebitNr = whichExportSubscription.myDebitNr _
                    AndAlso member.myMonth = whichExportSubscription.myMonth _
                    AndAlso member.myYear = whichExportSubscription.myYear Then

                member.myTotalExcl += whichExportSubscription.myTotalExcl
                member.myTotalIncl += whichExportSubscription.myTotalIncl
                member.myTotalVat += whichExportSubscription.myTotalVat
                member.myProducts += ", " & whichExportSubscription.myProducts

                ' Rounding is applied to the running total after each merge, not to each part.
                ' Math.Round defaults to round-half-to-even, so 1.23445 becomes 1.2344.
                member.myTotalExcl = Math.Round(member.myTotalExcl, 4)
                member.myTotalIncl = Math.Round(member.myTotalIncl, 4)
                member.myTotalVat = Math.Round(member.myTotalVat, 4)

                Return True
            End If
        Next

        Return False
    End Function
End Class
