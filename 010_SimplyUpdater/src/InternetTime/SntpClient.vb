Namespace InternetTime

#Region "Enums"
    Public Enum _Mode
        SymmetricActive     ' LI=00 VN=max Mode=001
        SymmetricPassive    ' LI=00 VN=max Mode=010
        Client              ' LI=00 VN=max Mode=011
        Server              ' LI=00 VN=max Mode=100
        Broadcast           ' LI=00 VN=max Mode=101
        Unknown             ' LI=11 Mode=000 or 110 or 111
    End Enum

    Public Enum _Stratum
        Unspecified           ' Stratum 0 : unspecified or invalid, for example:
                              '              - if Kiss of death in refid
        PrimaryReference      ' Stratum 1 : primary reference, for example:
                              '              - Radio and Satellite-derived clock
        SecondaryReference    ' Stratum 2-15 : secondary reference: for example:
                              '              - Synchronizes by means of Network
        Reserved              ' Stratum 16 or above : Reserved
    End Enum

    Public Enum _LeapIndicator
        NoWarning       ' No warning
        LastMinute61     ' Last minute has 61 seconds
        LastMinute59     ' Last minute has 59 seconds 
        Alarm           ' Clock not synchronized
    End Enum

#End Region

End Namespace
