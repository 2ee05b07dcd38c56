' Holds one subscription line prepared for export: debit and credit identifiers, customer name and
' bank account, start date, a counter, the three totals, a product text and the month and year.
' Most values are fixed by the full constructor, while totals, products and currency can be
' changed afterwards. Lists of these records sort by start date. The direction comes from the
' shared SortMethod, which applies to every instance, so it has to be set before sorting.
Imports SimplyFact.cSubscriptionInvoice

Public Class cExportSubscription
    Implements IComparable

    ''' <summary>
    ''' Shared by all instances and read by CompareTo on every comparison. It is stored as Integer
    ''' and holds 0 until SortMethod is assigned.
    ''' </summary>
    Private Shared mintSortOrder As Integer

    Private m_myDebitKey As String
    Private m_myDebitNr As String
    Private m_myCreditNr As Long
    Private m_myCreditNumber As String
    Private m_myCreditIban As String
    Private m_myCreditRemark As String
    Private m_myCustomerName As String
    Private m_myStartDate As Date
    Private m_myCounter As Integer
    Private m_myTotalIncl As Double
    Private m_myTotalExcl As Double
    Private m_myTotalVat As Double
    Private m_myProducts As String

    Private m_myMonth As String
    Private m_myYear As String

    Private m_myCustomerBankAccount As String

    ''' <summary>
    ''' No constructor sets this field, so it stays Nothing until myCurrency is assigned.
    ''' </summary>
    Private m_myCurrency As String

    ''' <summary>
    ''' Leaves every field at its default: strings are Nothing, numbers are 0 and the start date is
    ''' Date.MinValue.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Fills every field except currency. The customer bank account is the eighth argument but is
    ''' assigned last, so keep argument order and assignments in step when editing.
    ''' </summary>
    Sub New(ByVal whichDebitKey As String, _
            ByVal whichDebitNr As String, _
            ByVal whichCreditNr As Long, _
            ByVal whichCreditNumber As String, _
            ByVal whichCreditIban As String, _
            ByVal whichCreditRemark As String, _
            ByVal whichCustName As String, _
            ByVal whichCustBankAccount As String, _
            ByVal whichDate As Date, _
            ByVal whichCounter As Integer, _
            ByVal whichTotalIncl As Double, _
            ByVal whichTotalExcl As Double, _
            ByVal whichTotalVat As Double, _
            ByVal whichProducts As String, _
            ByVal whichMonth As String, _
            ByVal whichYear As String)
        m_myDebitKey = whichDebitKey
        m_myDebitNr = whichDebitNr
        m_myCreditNr = whichCreditNr
        m_myCreditNumber = whichCreditNumber
        m_myCreditIban = whichCreditIban
        m_myCreditRemark = whichCreditRemark
        m_myCustomerName = whichCustName
        m_myStartDate = whichDate
        m_myCounter = whichCounter
        m_myTotalIncl = whichTotalIncl
        m_myTotalExcl = whichTotalExcl
        m_myTotalVat = whichTotalVat
        m_myProducts = whichProducts
        m_myMonth = whichMonth
        m_myYear = whichYear
        m_myCustomerBankAccount = whichCustBankAccount
    End Sub

    Public ReadOnly Property myDebitKey() As String
        Get
            Return m_myDebitKey
        End Get
    End Property
    Public ReadOnly Property myDebitNr() As String
        Get
            Return m_myDebitNr
        End Get
    End Property
    Public ReadOnly Property myCreditNr() As Long
        Get
            Return m_myCreditNr
        End Get
    End Property
    Public ReadOnly Property myCreditNumber() As String
        Get
            Return m_myCreditNumber
        End Get
    End Property
    Public ReadOnly Property myCreditIban() As String
        Get
            Return m_myCreditIban
        End Get
    End Property
    Public ReadOnly Property myCreditRemark() As String
        Get
            Return m_myCreditRemark
        End Get
    End Property
    Public ReadOnly Property myCustomerName() As String
        Get
            Return m_myCustomerName
        End Get
    End Property
    Public ReadOnly Property myCustomerBankAccount() As String
        Get
            Return m_myCustomerBankAccount
        End Get
    End Property
    Public ReadOnly Property myStartDate() As Date
        Get
            Return m_myStartDate
        End Get
    End Property
    Public ReadOnly Property myCounter() As Integer
        Get
            Return m_myCounter
        End Get
    End Property
    ''' <summary>
    ''' The totals are writable, unlike the identifying fields, so amounts can be corrected or
    ''' accumulated after the record is built.
    ''' </summary>
    Public Property myTotalIncl() As Double
        Get
            Return m_myTotalIncl
        End Get
        Set(value As Double)
            m_myTotalIncl = value
        End Set
    End Property
    Public Property myTotalExcl() As Double
        Get
            Return m_myTotalExcl
        End Get
        Set(value As Double)
            m_myTotalExcl = value
        End Set
    End Property
    Public Property myTotalVat() As Double
        Get
            Return m_myTotalVat
        End Get
        Set(value As Double)
            m_myTotalVat = value
        End Set
    End Property
    Public Property myProducts() As String
        Get
            Return m_myProducts
        End Get
        Set(value As String)
            m_myProducts = value
        End Set
    End Property
    Public ReadOnly Property myMonth() As String
        Get
            Return m_myMonth
        End Get
    End Property
    Public ReadOnly Property myYear() As String
        Get
            Return m_myYear
        End Get
    End Property
    Public Property myCurrency() As String
        Get
            Return m_myCurrency
        End Get
        Set(value As String)
            m_myCurrency = value
        End Set
    End Property

    ''' <summary>
    ''' The other object must be a cExportSubscription. Any other type makes CType throw
    ''' InvalidCastException, and Nothing fails on the myStartDate access.
    ''' </summary>
    Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
        'objectClass is parent of all classes.
        'Typecast obj to our object type
        Select Case mintSortOrder
            Case dateSortOrder.DateAsc
                Return Date.Compare(Me.myStartDate, CType(obj, cExportSubscription).myStartDate)
            ' Swapping the operands reverses the order. For example, with Me on 1 March and obj on
            ' 1 February, ascending returns a positive value (Me sorts later) while descending
            ' returns a negative value (Me sorts first).
            Case dateSortOrder.DateDesc
                Return Date.Compare(CType(obj, cExportSubscription).myStartDate, Me.myStartDate)
            ' Any other stored value falls back to ascending order.
            Case Else
                Return Date.Compare(Me.myStartDate, CType(obj, cExportSubscription).myStartDate)
        End Select
    End Function

    ''' <summary>
    ''' Sort method used to displays the supplied data, sorted, appropriately.
    ''' </summary>
    ''' <value>sort method</value>
    Public Shared Property SortMethod() As dateSortOrder
        Get
            Return mintSortOrder
        End Get
        Set(ByVal value As dateSortOrder)
            ' Because the field is shared, changing it affects the next sort of every list of
            ' these records, not just one list.
            mintSortOrder = value
        End Set
    End Property
End Class
