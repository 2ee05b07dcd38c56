''' <summary>
''' The credit note form for screens smaller than 1025x1001: the same form in a smaller window
''' that scrolls.
''' </summary>
Public Class f86_Creditnote

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal which_changingCreditnote As cCreditnote)
        MyBase.New(which_changingCreditnote)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

End Class
