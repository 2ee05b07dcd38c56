''' <summary>
''' Delivery note template choices numbered 1 to 3, so zero matches no member.
''' </summary>
Public Enum DelNotesTemplates

    Template_1 = 1
    Template_2 = 2
    Template_3 = 3


End Enum
