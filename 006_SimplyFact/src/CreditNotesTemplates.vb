''' <summary>
''' Credit note template choices numbered 1 to 5, so zero matches no member.
''' </summary>
Public Enum CreditNotesTemplates

    Template_1 = 1
    Template_2 = 2
    Template_3 = 3
    Default_1 = 4
    Default_2 = 5
End Enum
