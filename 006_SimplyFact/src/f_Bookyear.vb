' Manages bookyears. It lists them in a grid bound to a dataset filled by a table adapter, creates
' a new bookyear from a name and two date pickers, closes the selected bookyear early at today's
' date, and deletes selected rows. The name is checked on every text change, and the result is
' kept in m_isValidName, which both colours the text box and gates creation. m_currentBookyears
' caches the stored bookyears and is rebuilt after each change, and checkDates tests a proposed
' range against that cache. After each write, the grid is refilled, the bookyear menu of the MDI
' parent is refreshed when that parent is a Main, and the cache is reloaded.
Imports ZensaTo.simplyfactDBDataSetTableAdapters
Public Class f_Bookyear
    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' Holds the last result of checkIfValidName; it starts False, so the name box shows red and
    ''' Create is refused until a valid name is typed.
    ''' </summary>
    Private m_isValidName As Boolean
    ''' <summary>
    ''' Stays Nothing until Load runs loadCurrentBookyears; checkDates treats Nothing as no
    ''' conflicts.
    ''' </summary>
    Private m_currentBookyears As List(Of cBookyear)

    Sub New()

        m_isValidName = False
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        InitializeComponent()

        ' Captions are loaded after InitializeComponent because the controls they are applied to
        ' must exist first.
        mLang.LoadCaptions(Me)

    End Sub

    Private Sub f_Bookyear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        ' Paints the empty name box red, since m_isValidName is still False at this point.
        setBackground(m_isValidName, in_Name)
        loadCurrentBookyears()
    End Sub

    ''' <summary>
    ''' Rebuilds the cache from a fresh GetData query rather than from the dataset shown in the
    ''' grid. A row whose fields fail conversion is logged, reported and left out, so the cache can
    ''' hold fewer bookyears than the table.
    ''' </summary>
    Private Sub loadCurrentBookyears()
        m_currentBookyears = New List(Of cBookyear)

        If BookyearsTableAdapter Is Nothing Then
            BookyearsTableAdapter.Fill(SimplyfactDBDataSet.Bookyears)
        Else
            BookyearsTableAdapter.Update(SimplyfactDBDataSet.Bookyears)
        End If

        Dim dtCurrentBookyears As New DataTable
        dtCurrentBookyears = BookyearsTableAdapter.GetData()
        For Each drData As DataRow In dtCurrentBookyears.Rows
            Try
                m_currentBookyears.Add(New cBookyear(CLng(drData("id")), _
                                                     CStr(drData("name")), _
                                                     CDate(drData("startdate")), _
                                                     CDate(drData("enddate"))))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current bookyears>"))
                MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            End Try
        Next
    End Sub

    Private Sub Create_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Create_Btn.Click

        ' The name is checked before the dates; either failure stops before anything is written.
        If Not m_isValidName Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            in_Name.Focus()
            Exit Sub
        End If

        If Not checkDates() Then
            MessageBox.Show(mMessages.translateEntry("<Invalid dates>"))
            Exit Sub
        End If

        Try
            ' The name is stored upper-cased, matching the upper-cased count in checkIfValidName,
            ' so "abc" and "ABC" count as the same name. If the insert fails, the error is
            ' reported and the refresh steps below still run.
            BookyearsTableAdapter.Insert(Me.in_Name.Text.ToUpper, Me.StartDate_dtp.Value.Date, CStr(Me.EndDate_dtp.Value.Date))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving new bookyear>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving new bookyear>"))
        End Try

        Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        in_Name.Text = ""

        ' Re-applies the end picker's minimum from the current start date.
        setDates()

        If TypeOf Me.MdiParent Is Main Then
            Dim main1 As Main = CType(Me.MdiParent, Main)
            main1.setAvailableBookyearsMenu()
        End If

        loadCurrentBookyears()
    End Sub

    ''' <summary>
    ''' A name passes when it has at least 3 characters and no stored bookyear has the same
    ''' upper-cased name. For example, "ab" fails on length without querying, and "abc" fails if the
    ''' count query returns 1.
    ''' </summary>
    Private Function checkIfValidName(ByVal whichName As String) As Boolean
        If whichName.Length < 3 Then Return False

        If CInt(Me.BookyearsTableAdapter.CountWithNameQuery(whichName.ToUpper)) > 0 Then Return False

        Return True
    End Function

    Private Sub setBackground(ByVal compareProperty As Boolean, ByVal whichTextBox As TextBox)
        Select Case compareProperty
            Case Is = False
                whichTextBox.BackColor = Color.OrangeRed
            Case Is = True
                whichTextBox.BackColor = Color.LightGreen
        End Select
    End Sub

    ''' <summary>
    ''' For example, a start of 1 March makes every end date before 1 March unselectable.
    ''' </summary>
    Private Sub setDates()
        EndDate_dtp.MinDate = StartDate_dtp.Value.Date
    End Sub

    ''' <summary>
    ''' Wraps the proposed range in an unsaved cBookyear and asks each cached bookyear, through
    ''' isValidBookyear, whether it accepts that range. The first refusal fails the check, and an
    ''' empty cache passes.
    ''' </summary>
    Private Function checkDates() As Boolean
        If Not m_currentBookyears Is Nothing Then
            For Each baseBookyear As cBookyear In m_currentBookyears
                If Not baseBookyear.isValidBookyear(New cBookyear("", StartDate_dtp.Value.Date, EndDate_dtp.Value.Date)) Then
                    Return False
                End If
            Next
        End If
        Return True
    End Function

    Private Sub in_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Name.TextChanged
        m_isValidName = checkIfValidName(Me.in_Name.Text.ToUpper)
        setBackground(m_isValidName, in_Name)
    End Sub

    Private Sub StartDate_dtp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDate_dtp.ValueChanged
        setDates()
    End Sub

    ''' <summary>
    ''' Moves the selected bookyear's end to today, then moves the start of the following bookyear
    ''' to tomorrow. For example, with a selected bookyear running 1 Jan to 31 Dec and today being
    ''' 15 Jun, the end becomes 15 Jun, and the bookyear that started on 1 Jan of the next year now
    ''' starts on 16 Jun.
    ''' </summary>
    Private Sub CloseBookyear_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBookyear_btn.Click
        ' Requires exactly one selected row, whereas Delete accepts several.
        If Me.DataGridView1.SelectedRows.Count <> 1 Then
            MessageBox.Show(mMessages.translateEntry("<No row selected>"))
            Exit Sub
        End If

        Dim today As Date = Now.Date
        Dim selectedBookyear As cBookyear
        Try
            selectedBookyear = New cBookyear(CLng(Me.DataGridView1.SelectedRows(0).Cells("id").Value), _
                                             CStr(Me.DataGridView1.SelectedRows(0).Cells("thename").Value), _
                                             CDate(Me.DataGridView1.SelectedRows(0).Cells("startdate").Value), _
                                             CDate(Me.DataGridView1.SelectedRows(0).Cells("enddate").Value))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while creating bookyear object>"))
            MessageBox.Show(mMessages.translateEntry("<Error while creating bookyear object>"))
            Exit Sub
        End Try

        ' Refuses to close a bookyear whose range does not contain today, so a closed bookyear is
        ' never given an end date outside its own range.
        If Not selectedBookyear.containsDate(today) Then
            MessageBox.Show(mMessages.translateEntry("<Selected bookyear cannot be closed, todays date must be in the selected range>"))
            Exit Sub
        End If

        Try
            BookyearsTableAdapter.CloseThisBookyearNow(CStr(today), selectedBookyear.Id)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while changing current end date>"))
            MessageBox.Show(mMessages.translateEntry("<Error while changing current end date>"))
            Exit Sub
        End Try

        Dim followingBookyearID As Long = 0
        Try
            ' selectedBookyear.endDate still holds the end date read from the grid before closing,
            ' so old end plus one day finds the bookyear that used to follow it. A result of 0 is
            ' treated below as no following bookyear.
            followingBookyearID = CLng(BookyearsTableAdapter.SelectIdByStartdate(selectedBookyear.endDate.AddDays(1)))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while searching for other entries>"))
            MessageBox.Show(mMessages.translateEntry("<Error while searching for other entries>"))
            Exit Sub
        End Try

        If followingBookyearID <> 0 Then
            Try
                BookyearsTableAdapter.ChangeStartdateQuery(today.AddDays(1), followingBookyearID)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while changing following startdate>"))
                MessageBox.Show(mMessages.translateEntry("<Error while changing following startdate>"))
                Exit Sub
            End Try
        End If

        Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)

        If TypeOf Me.MdiParent Is Main Then
            Dim main1 As Main = CType(Me.MdiParent, Main)
            main1.setAvailableBookyearsMenu()
        End If

        loadCurrentBookyears()
    End Sub

    ''' <summary>
    ''' The ids are copied into a list first and then deleted one by one; a failed delete is logged
    ''' and the loop carries on with the next id.
    ''' </summary>
    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<No row selected>"))
            Exit Sub
        End If

        Dim idOfDeletableRows As New List(Of Long)
        For Each selectedRow As DataGridViewRow In Me.DataGridView1.SelectedRows
            idOfDeletableRows.Add(CLng(selectedRow.Cells("id").Value))
        Next

        For Each deletableRow As Long In idOfDeletableRows
            Try
                BookyearsTableAdapter.DeleteByIdQuery(deletableRow)
            Catch ex As Exception
                Main.err.appendError(ex, "")
            End Try
        Next

        ' The grid, the parent's menu and the cache are refreshed once, after all deletions.
        Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        If TypeOf Me.MdiParent Is Main Then
            Dim main1 As Main = CType(Me.MdiParent, Main)
            main1.setAvailableBookyearsMenu()
        End If

        loadCurrentBookyears()

    End Sub

End Class
