' Six association modes numbered 0 to 5, with Unknown last at 5.
Namespace InternetTime
Public Enum _Mode
    SymmetricActive
    SymmetricPassive
    Client
    Server
    Broadcast
    Unknown
End Enum
End Namespace
