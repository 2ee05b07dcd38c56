Imports System.Collections.Generic
Imports System.Reflection

''' <summary>
''' Orders objects by their properties, named in a sort string such as "sortableItem1 ASC,
''' sortableItem2 DESC": a comma-separated list of property names, each optionally ending in " ASC"
''' or " DESC". An empty sort string leaves every pair equal.
''' </summary>
Public Class cSortClass(Of T)
    Implements IComparer(Of T)

    Private _Sort As String = ""

    Public Property SortString() As String
        Get
            Return _Sort
        End Get
        Set(ByVal Value As String)
            _Sort = Value
        End Set
    End Property

    Public Function Compare(ByVal x As T, ByVal y As T) As Integer Implements IComparer(Of T).Compare
        If _Sort Is Nothing OrElse _Sort.Trim = "" Then Return 0

        ' Parts are tried in order, and the first property that differs decides.
        For Each sortPart As String In _Sort.Split(","c)
            Dim sortOrderModifier As Integer = 1
            Dim propertyName As String = sortPart.Trim
            If propertyName.EndsWith(" DESC") Then
                propertyName = propertyName.Substring(0, propertyName.Length - 5).Trim
                sortOrderModifier = -1
            ElseIf propertyName.EndsWith(" ASC") Then
                propertyName = propertyName.Substring(0, propertyName.Length - 4).Trim
            End If
            If propertyName = "" Then Continue For

            Dim myProperty As PropertyInfo = GetType(T).GetProperty(propertyName)
            Dim value1 As Object = myProperty.GetValue(x, Nothing)
            Dim value2 As Object = myProperty.GetValue(y, Nothing)

            Dim CompareSort As Integer
            ' Nothing sorts before every value.
            If value1 Is Nothing AndAlso value2 Is Nothing Then
                CompareSort = 0
            ElseIf value1 Is Nothing Then
                CompareSort = -1
            ElseIf value2 Is Nothing Then
                CompareSort = 1
            ElseIf TypeOf value1 Is IComparable AndAlso value1.GetType Is value2.GetType Then
                CompareSort = DirectCast(value1, IComparable).CompareTo(value2)
            Else
                CompareSort = String.Compare(value1.ToString, value2.ToString)
            End If

            If CompareSort <> 0 Then Return CompareSort * sortOrderModifier
        Next
        Return 0
    End Function

End Class
