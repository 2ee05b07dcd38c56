''' <summary>
''' Serializable holiday settings: ten Boolean flags mark which named public holidays are selected,
''' and an array of s_AnnualHoliday holds user-defined recurring periods. Every flag starts False,
''' so a freshly created or default instance has no holidays selected. Each flag is a plain get/set
''' pair with no link to the others or to the array, so callers set and read them one by one.
''' </summary>
<Serializable()> _
Public Class s_Holidays
    ''' <summary>
    ''' Selection flags for the named holidays; each is False until set explicitly.
    ''' </summary>
    Private m_NewyearsdaySelected As Boolean = False
    Private m_EasterMondaySelected As Boolean = False
    Private m_LabourdaySelected As Boolean = False
    Private m_AscensiondaySelected As Boolean = False
    Private m_WhitmondaySelected As Boolean = False
    Private m_NationalHolidaySelected As Boolean = False
    Private m_AssumptiondaySelected As Boolean = False
    Private m_AllsaintsdaySelected As Boolean = False
    Private m_ArmistacedaySelected As Boolean = False
    Private m_ChristmasdaySelected As Boolean = False


    ''' <summary>
    ''' Each Selected property only stores and returns its flag; nothing here works out the
    ''' holiday's date.
    ''' </summary>
    Public Property NewyearsdaySelected() As Boolean
        Get
            Return m_NewyearsdaySelected
        End Get
        Set(ByVal value As Boolean)
            m_NewyearsdaySelected = value
        End Set
    End Property

    Public Property EasterMondaySelected() As Boolean
        Get
            Return m_EasterMondaySelected
        End Get
        Set(ByVal value As Boolean)
            m_EasterMondaySelected = value
        End Set
    End Property
    Public Property LabourdaySelected() As Boolean
        Get
            Return m_LabourdaySelected
        End Get
        Set(ByVal value As Boolean)
            m_LabourdaySelected = value
        End Set
    End Property
    Public Property AscensiondaySelected() As Boolean
        Get
            Return m_AscensiondaySelected
        End Get
        Set(ByVal value As Boolean)
            m_AscensiondaySelected = value
        End Set
    End Property
    Public Property WhitmondaySelected() As Boolean
        Get
            Return m_WhitmondaySelected
        End Get
        Set(ByVal value As Boolean)
            m_WhitmondaySelected = value
        End Set
    End Property
    Public Property NationalHolidaySelected() As Boolean
        Get
            Return m_NationalHolidaySelected
        End Get
        Set(ByVal value As Boolean)
            m_NationalHolidaySelected = value
        End Set
    End Property
    Public Property AssumptiondaySelected() As Boolean
        Get
            Return m_AssumptiondaySelected
        End Get
        Set(ByVal value As Boolean)
            m_AssumptiondaySelected = value
        End Set
    End Property

    Public Property AllsaintsdaySelected() As Boolean
        Get
            Return m_AllsaintsdaySelected
        End Get
        Set(ByVal value As Boolean)
            m_AllsaintsdaySelected = value
        End Set
    End Property
    Public Property ArmistacedaySelected() As Boolean
        Get
            Return m_ArmistacedaySelected
        End Get
        Set(ByVal value As Boolean)
            m_ArmistacedaySelected = value
        End Set
    End Property
    Public Property ChristmasdaySelected() As Boolean
        Get
            Return m_ChristmasdaySelected
        End Get
        Set(ByVal value As Boolean)
            m_ChristmasdaySelected = value
        End Set
    End Property
    ''' <summary>
    ''' User-defined periods; the field has no initializer, so it stays Nothing until the property
    ''' is assigned, and readers must allow for that.
    ''' </summary>
    Private m_myAnnualHolidays As s_AnnualHoliday()

    ''' <summary>
    ''' The getter hands out the stored array itself, since arrays are reference types, so changing
    ''' an element through it changes these settings.
    ''' </summary>
    Public Property myAnnualHolidays() As s_AnnualHoliday()
        Get
            Return m_myAnnualHolidays
        End Get
        Set(ByVal value() As s_AnnualHoliday)
            m_myAnnualHolidays = value
        End Set
    End Property

End Class
