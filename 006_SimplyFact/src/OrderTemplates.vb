''' <summary>
''' Single choice valued 3, equal to Template_3 in the other template enums.
''' </summary>
Public Enum OrderTemplates

    Template_3 = 3
End Enum
