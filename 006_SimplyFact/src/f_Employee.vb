Imports System.Data.SqlClient

''' <summary>
''' Adds an employee, or changes the one in changingEmployee (Control > Employees). The Employees
''' table adapter only reads and deletes, so the row is written with SqlClient.
''' </summary>
Public Class f_Employee

    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' Nothing means a new employee is inserted; otherwise the row with this object's id is
    ''' updated. It must be set before the form loads, because only Load reads it to fill the fields
    ''' and swap the buttons.
    ''' </summary>
    Private m_changingEmployee As cEmployee

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Runs after InitializeComponent, because captions can only be applied to controls that
        ' already exist.
        mLang.LoadCaptions(Me)
    End Sub

    Public Property changingEmployee() As cEmployee
        Get
            Return m_changingEmployee
        End Get
        Set(ByVal value As cEmployee)
            m_changingEmployee = value
        End Set
    End Property

    Private Sub f_Employee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both buttons share one click handler, so INSERT versus UPDATE is decided by
        ' m_changingEmployee, not by which button was pressed.
        If m_changingEmployee IsNot Nothing Then
            in_Firstname.Text = m_changingEmployee.firstName
            in_Lastname.Text = m_changingEmployee.lastName
            in_EmployeeNr.Text = m_changingEmployee.employeeNr
            Save_Btn.Visible = False
            Change_Button.Visible = True
        End If
    End Sub

    Private Sub Save_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Btn.Click, Change_Button.Click
        ' Rejects input only when both names are blank, so a first name alone, or a last name
        ' alone, is enough. The employee number is not checked.
        If in_Firstname.Text.Trim.Length = 0 AndAlso in_Lastname.Text.Trim.Length = 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            in_Firstname.Focus()
            Exit Sub
        End If

        Try
            ' The Using block closes the connection even when the command throws.
            Using connection As New SqlConnection(My.Settings.simplyfactDBConnectionString)
                connection.Open()
                Dim command As SqlCommand
                If m_changingEmployee Is Nothing Then
                    command = New SqlCommand("INSERT INTO Employees (firstname, lastname, employeenr) VALUES (@firstname, @lastname, @employeenr)", connection)
                Else
                    command = New SqlCommand("UPDATE Employees SET firstname = @firstname, lastname = @lastname, employeenr = @employeenr WHERE (id = @id)", connection)
                    ' Only the UPDATE statement uses @id, so it is added only in that branch.
                    command.Parameters.AddWithValue("@id", m_changingEmployee.id)
                End If
                ' Values are stored untrimmed, so " Ann " is saved with its spaces.
                command.Parameters.AddWithValue("@firstname", in_Firstname.Text)
                command.Parameters.AddWithValue("@lastname", in_Lastname.Text)
                command.Parameters.AddWithValue("@employeenr", in_EmployeeNr.Text)
                command.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of employee>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of employee>"))
            ' On failure the form stays open without a DialogResult, so the user can correct the
            ' entry and try again.
            Exit Sub
        End Try

        MessageBox.Show(mMessages.translateEntry("<Successfully saved>"), mMessages.translateEntry("<Successfully saved>"))
        ' The caller can tell a save from a cancel by this result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Btn.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
