''' <summary>
''' A product pause of a subscription (f_Subscription's current pause).
''' </summary>
Public Class cSubscriptionPause
End Class
