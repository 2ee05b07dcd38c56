''' <summary>
''' Two column display states: visible is 0 and hidden is 1.
''' </summary>
Public Enum ColumnState

    visible
    hidden

End Enum
