''' <summary>
''' Sort direction values: Ascending is 0 and Descending is 1.
''' </summary>
Public Enum SortOrder

    Ascending
    Descending

End Enum
