' Four leap-second warning states, numbered 0 to 3 in declared order.
Namespace InternetTime
Public Enum _LeapIndicator
    NoWarning
    LastMinute61
    LastMinute59
    Alarm
End Enum
End Namespace
