' Four clock stratum categories, numbered 0 to 3 in declared order.
Namespace InternetTime
Public Enum _Stratum
    Unspecified
    PrimaryReference
    SecondaryReference
    Reserved
End Enum
End Namespace
