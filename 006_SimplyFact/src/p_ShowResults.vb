''' <summary>
''' Read-only message dialog; OK and Cancel only close it with their result.
''' </summary>
Public Class p_ShowResults
    ' This form shows the results List that is being parsed as argument
    Private m_listOfMessages As List(Of String)

    Public Sub New(ByVal whichMessages As List(Of String))

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_listOfMessages = whichMessages
        ' Must follow InitializeComponent, because ResultListBox does not exist before it.
        loadList()
    End Sub

    Private Sub p_ShowResults_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' A Nothing or empty list leaves the box empty.
    ''' </summary>
    Private Sub loadList()
        ' loads a list
        If m_listOfMessages Is Nothing OrElse m_listOfMessages.Count < 1 Then Exit Sub

        For Each sMessage As String In m_listOfMessages
            ResultListBox.Items.Add(sMessage)
        Next

    End Sub
End Class
