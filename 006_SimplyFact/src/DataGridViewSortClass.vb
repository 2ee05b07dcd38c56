' Sorts DataGridView rows for a multi-column sort, as an IComparer given to the grid's row sort.
' The sort string is a comma-separated list such as "Name, Total DESC". Each part is compared in
' turn until one differs. Cell values are compared as text with String.Compare, so numbers sort as
' strings: "10" comes before "9".
Imports System.Collections
Imports System.Windows.Forms

Public Class DataGridViewSortClass
    Implements IComparer

    Private _Sort As String
    ''' <summary>
    ''' Sign applied to the result. It is reset for each part, so after a tie on every part it still
    ''' holds the last part's direction.
    ''' </summary>
    Private sortOrderModifier As Integer = 1

    Public Sub New(ByVal SortString As String)
        _Sort = SortString
    End Sub

    Public Property SortString() As String
        Get
            If _Sort IsNot Nothing Then
                Return _Sort.Trim
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            _Sort = Value
        End Set
    End Property

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim row1 As DataGridViewRow = DirectCast(x, DataGridViewRow)
        Dim row2 As DataGridViewRow = DirectCast(y, DataGridViewRow)

        Dim CompareSort As Integer = 0

        For Each sortPart As String In SortString.Split(",")
            Dim order As SortOrder = SortOrder.Ascending
            Dim columnName As String
            sortPart = sortPart.Trim
            ' Only the exact upper-case suffix " DESC" marks a part descending; any other part is
            ' ascending with an optional " ASC" removed.
            If sortPart.EndsWith(" DESC") Then
                columnName = sortPart.Replace(" DESC", String.Empty).Trim
                order = SortOrder.Descending
                sortOrderModifier = -1
            Else
                columnName = sortPart.Replace(" ASC", String.Empty).Trim
                sortOrderModifier = 1
            End If

            CompareSort = [String].Compare(row1.Cells(columnName).Value.ToString, row2.Cells(columnName).Value.ToString)
            If CompareSort <> 0 Then
                Return CompareSort * sortOrderModifier
            End If
        Next

        ' When all parts tie, column 0 decides, with the last part's direction. Example: "Name
        ' DESC" with equal names orders by column 0 descending.
        If CompareSort = 0 Then
            CompareSort = String.Compare(row1.Cells(0).Value.ToString, row2.Cells(0).Value.ToString)
        End If
        Return CompareSort * sortOrderModifier
    End Function

End Class
