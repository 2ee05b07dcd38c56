''' <summary>
''' Invoice template choices numbered 1 to 9, so zero matches no member.
''' </summary>
Public Enum InvoiceTemplates

    Template_1 = 1
    Template_2 = 2
    Template_3 = 3
    Custom_1 = 4
    Custom_2 = 5
    Custom_3 = 6
    Default_1 = 7
    Default_2 = 8
    Subscriptions_1 = 9

End Enum
