''' <summary>
''' Holds only a customer id and code, both fixed at construction and readable through mId and
''' mCode.
''' </summary>
Public Class cTinyCustomer
    Private m_mId As Long
    ReadOnly Property mId() As Long
        Get
            Return m_mId
        End Get
    End Property
    Private m_mCode As String
    Public ReadOnly Property mCode() As String
        Get
            Return m_mCode
        End Get
    End Property
    Sub New(ByVal whichId As Long, ByVal whichCode As String)
        m_mId = whichId
        m_mCode = whichCode
    End Sub
End Class
