''' <summary>
''' Unassigned members number from 0 in order, so inserting one shifts later values.
''' </summary>
Public Enum registrationStatus

    registered
    unregistered
    invalidkey
    invalidhash
    illegal
    expired
    ' The names Main.extendedCheckRegInfo gives the same states.
    corruptSubkey = invalidhash
    notActivated = unregistered
    corruptRegistrationError = illegal

End Enum
