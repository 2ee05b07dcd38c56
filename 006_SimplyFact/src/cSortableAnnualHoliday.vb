Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel


''' <summary>
''' Sortable/sort notifying BindingList.
''' </summary>
Public Class cSortableAnnualHoliday
    Inherits BindingList(Of s_AnnualHoliday)


    Private m_Sorted As Boolean
    Private m_SortDirection As ListSortDirection
    Private m_SortProperty As PropertyDescriptor


    ''' <summary>
    ''' Constructs cSortableAnnualHoliday instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        m_Sorted = False
    End Sub 'New


    ''' <summary>
    ''' Adds a new s_AnnualHoliday instance to the bottom of the list.
    ''' </summary>
    ''' <returns>Returns the new instance</returns>
    Protected Overrides Function AddNewCore() As Object

        ' Instantiate new s_AnnualHoliday instance:
        Dim item_ As New s_AnnualHoliday()

        ' Add the new instance to the list
        Me.Add(item_)

        ' Return new item.
        Return item_

    End Function 'AddNewCore


    ''' <summary>
    ''' Sorts the items in this list by the given property.
    ''' </summary>
    ''' <param name="prop">The property to sort the items by</param>
    ''' <param name="direction">SortDirection.Ascending or 
    '''   SortDirection.Descending
    ''' </param>
    Protected Overrides Sub ApplySortCore( _
        ByVal prop As PropertyDescriptor, _
        ByVal direction As ListSortDirection)

        ' Get item list
        Dim list_ As List(Of s_AnnualHoliday) = TryCast(Me.Items, List(Of s_AnnualHoliday))

        ' Items is a List(Of T) when the parameterless BindingList constructor is used. Any
        ' other inner list is left unsorted and reported as not sorted.
        If (list_ IsNot Nothing) Then

            ' Set sort direction and property
            m_SortDirection = direction
            m_SortProperty = prop

            ' Apply sort
            Dim comparer_ As _
              New PropertyComparer(Of s_AnnualHoliday)(prop, _
              direction)

            list_.Sort(comparer_)

            m_Sorted = True

        Else

            m_Sorted = False

        End If 

        ' Reset with index -1 tells bound controls to reread every row, because the sort moved
        ' items without raising item events. It is raised even when no sort was applied.
        OnListChanged( _
          New ListChangedEventArgs(ListChangedType.Reset, -1))

    End Sub 'ApplySortCore


    ''' <summary>
    ''' Returns a boolean value indicating whether the list supports sorting.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportsSortingCore() As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Returns a boolean value indicating whether the list is sorted.
    ''' </summary>
    Protected Overrides ReadOnly Property IsSortedCore() As Boolean
        Get
            Return m_Sorted
        End Get
    End Property


    ''' <summary>
    ''' Removes any sort applied using ApplySortCore().
    ''' </summary>
    Protected Overrides Sub RemoveSortCore()
        ' Only clears the flag. The items keep their sorted order, and the direction and
        ' property still report the last sort.
        m_Sorted = False
    End Sub 'RemoveSortCore


    ''' <summary>
    ''' Returns the direction of the sort applied using 
    ''' ApplySortCore().
    ''' </summary>
    Protected Overrides ReadOnly Property SortDirectionCore() _
      As ListSortDirection

        Get
            ' Ascending, the enum default, until the first sort is applied.
            Return m_SortDirection
        End Get
    End Property 'SortDirectionCore


    ''' <summary>
    ''' Returns the PropertyDescriptor of the property used for sorting,
    ''' applied using ApplySortCore().
    ''' </summary>
    Protected Overrides ReadOnly Property SortPropertyCore() _
      As PropertyDescriptor
        Get
            ' Nothing until the first sort is applied.
            Return m_SortProperty
        End Get
    End Property

End Class
