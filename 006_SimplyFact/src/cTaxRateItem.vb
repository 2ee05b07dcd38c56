''' <summary>
''' A named tax rate with a running amount that increaseValue adds to; toString returns only the
''' name.
''' </summary>
Public Class cTaxRateItem
    Public taxratename As String
    Public taxratevalue As Double
    Sub New(ByVal name As String, ByVal value As Double)
        Me.taxratename = name
        Me.taxratevalue = value
    End Sub
    Public Overrides Function toString() As String
        Return Me.taxratename
    End Function
    Public Sub increaseValue(ByVal toAdd As Double)
        Me.taxratevalue = Me.taxratevalue + toAdd
    End Sub
End Class
