''' <summary>
''' Seven document kinds, numbered 0 to 6 in declared order.
''' </summary>
Public Enum typeOfDoc

    incoming
    outgoing
    offert
    order
    deliverynote
    creditnote
    workfiche

End Enum
