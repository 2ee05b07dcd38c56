Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Reflection

Public Class PropertyComparer(Of T)
    Inherits Comparer(Of T)

    Private _property As PropertyDescriptor
    Private _direction As ListSortDirection

    ' The constructor
    Sub New(ByVal [property] As PropertyDescriptor, ByVal direction As ListSortDirection)
        _property = [property]
        _direction = direction
    End Sub

    ' Compara dos objetos y devuelve un valor que indica cuál es menor,
    ' igual o mayor.
    Public Overrides Function Compare(ByVal xWord As T, ByVal yWord As T) As Integer
        ' Get property values
        Dim xValue As Object = GetPropertyValue(xWord, _property.Name)
        Dim yValue As Object = GetPropertyValue(yWord, _property.Name)

        ' Determine sort order
        If _direction = ListSortDirection.Ascending Then
            Return CompareAscending(xValue, yValue)
        Else
            Return CompareDescending(xValue, yValue)
        End If
    End Function

#Region "Methods"

    ' Determina si los objetos especificados son iguales.
    Public Function Equals(ByVal xWord As T, ByVal yWord As T) As Boolean
        Return xWord.Equals(yWord)
    End Function

    ' Devuelve un valor hash para el objeto especificado.
    Public Function GetHashCode(ByVal obj As T) As Integer
        Return obj.GetHashCode()
    End Function

    ' Compare two objects in ascending order.
    Private Function CompareAscending(ByVal xValue As Object, ByVal yValue As Object) As Integer
        Dim result As Integer

        ' Empty values sort before any other value
        If xValue Is Nothing OrElse yValue Is Nothing Then
            result = If(xValue Is Nothing, If(yValue Is Nothing, 0, -1), 1)
            ' If values implement IComparer
        ElseIf TypeOf xValue Is IComparable Then
            result = DirectCast(xValue, IComparable).CompareTo(yValue)
            ' If values don't implement IComparer but are equivalent
        ElseIf xValue.Equals(yValue) Then
            result = 0
            ' Values don't implement IComparer and are not equivalent, so compare as string values
        Else
            result = xValue.ToString().CompareTo(yValue.ToString())
        End If

        ' Return result
        Return result
    End Function

    ' Compare two objets in descending order.
    Private Function CompareDescending(ByVal xValue As Object, ByVal yValue As Object) As Integer
        ' Return result adjusted for ascending or descending sort order ie
        ' multiplied by 1 for ascending or -1 for descending
        Return CompareAscending(xValue, yValue) * -1
    End Function

    ' Get property value
    Private Function GetPropertyValue(ByVal value As T, ByVal [property] As String) As Object
        ' Get property
        Dim propertyInfo As PropertyInfo = value.[GetType]().GetProperty([property])

        ' Return value
        Return propertyInfo.GetValue(value, Nothing)
    End Function

#End Region

End Class
