' A dialog over the address book table that loads its rows into a bound grid, lets the user tick,
' delete and edit rows and save them back, and exports the grid to an Excel workbook or a CSV
' file. CompleteList holds every row that has both a name and an email. It is built in the
' constructor and rebuilt from scratch after each import or export. When Select is pressed,
' AdresList receives the ticked rows and the dialog closes with OK. Captions and messages come
' from language files that the constructor reads from cGeneral.
Option Explicit On

Public Class m_EAdressBook

    Dim mMessages As languageFile
    Dim mLang As languageFile

    Private m_AdresList As List(Of AdressBookClass)

    Public Property AdresList() As List(Of AdressBookClass)
        Get
            Return m_AdresList
        End Get
        Set(ByVal value As List(Of AdressBookClass))
            m_AdresList = value
        End Set
    End Property

    Private m_CompleteList As List(Of AdressBookClass)

    Public Property CompleteList() As List(Of AdressBookClass)
        Get
            Return m_CompleteList
        End Get
        Set(ByVal value As List(Of AdressBookClass))
            m_CompleteList = value
        End Set
    End Property

    Public Sub New()
        m_AdresList = New List(Of AdressBookClass)
        m_CompleteList = New List(Of AdressBookClass)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages


        ' Dit aanroep is vereist door de Windows Form Designer.
        InitializeComponent()

        ' This runs after InitializeComponent, so the controls whose captions it sets already
        ' exist.
        mLang.LoadCaptions(Me)

        ' ZetVolleLijst fills the dataset itself, so CompleteList is ready before the Load event
        ' fires.
        ZetVolleLijst()
    End Sub

    Private Sub EAdresBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AdressbookTableAdapter.Fill(Me.SimplyfactDBDataSet.Adressbook)
        ' Bound anew after the fill: under Mono the grid showed none of the address book's rows.
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = AdressbookBindingSource

    End Sub

    Private Sub SelectBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select_btn.Click
        ' This replaces AdresList with the ticked rows, and setting DialogResult closes the modal
        ' dialog so the caller can read them.
        m_AdresList = getSelectedItems()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub Change_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_btn.Click
        ' Inserts, edits and deletions, including rows taken out by Remove, reach the database
        ' only through this call.
        AdressbookTableAdapter.Update(SimplyfactDBDataSet.Adressbook)
        MessageBox.Show(mMessages.translateEntry("<Changes saved>"))
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

    End Sub

    Private Sub DataGridView1_dataerror(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show(mMessages.translateEntry("<Unexpected error>"))
        ' Setting ThrowException to False swallows the error, and CancelEdit restores the cell's
        ' previous value.
        e.ThrowException = False
        DataGridView1.CancelEdit()
    End Sub

    Private Sub ZetVolleLijst()
        AdressbookTableAdapter.Fill(SimplyfactDBDataSet.Adressbook)
        ' Rows are appended and never cleared, so callers that rebuild the list assign a new empty
        ' CompleteList first to avoid duplicates.
        For Each item As DataRowView In AdressbookBindingSource

            ' A field without a value is DBNull, never Nothing: so are those of the grid's new row.
            If Not IsDBNull(item("name")) AndAlso Not IsDBNull(item("email")) Then
                CompleteList.Add(New AdressBookClass(CLng(item("id")), CStr(item("name")), CStr(item("email")), True))
            End If
        Next

    End Sub

    Private Sub wijzigKlant()

    End Sub

    Private Sub Remove_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_btn.Click
        Dim AdressListIndexes As List(Of Integer) = getSelectedIndexes()

        For index As Integer = 0 To AdressListIndexes.Count - 1
            ' The indexes are ascending, and each removal shifts the later rows up by one, so the
            ' number already removed is subtracted. For example, ticked rows 2 and 5 lead to
            ' RemoveAt(2) and then RemoveAt(4), which is the former row 5.
            DataGridView1.Rows.RemoveAt(AdressListIndexes(index) - index)
        Next
    End Sub

    Private Sub SelectAll_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAll_cb.CheckedChanged
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' This applies the checkbox state to every row in the grid, with no filter.
            row.Cells("IsSelected").Value = SelectAll_cb.Checked
        Next
    End Sub

    ''' <summary>
    ''' Returns the indexes of the ticked rows that have a thename value, in ascending grid order,
    ''' which Remove_btn_Click relies on.
    ''' </summary>
    Private Function getSelectedIndexes() As List(Of Integer)
        Dim indexList As New List(Of Integer)
        For Each row As DataGridViewRow In DataGridView1.Rows
            If row.Cells("thename").Value IsNot Nothing AndAlso row.Cells("email") IsNot Nothing Then
                If row.Cells("IsSelected").Value = True Then
                    indexList.Add(row.Index)
                End If
            End If
        Next
        Return indexList
    End Function

    Private Function getSelectedItems() As List(Of AdressBookClass)
        Dim thelist As New List(Of AdressBookClass)
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' The email must not be DBNull, because CStr of DBNull would throw.
            If row.Cells("thename").Value IsNot Nothing AndAlso Not IsDBNull(row.Cells("email").Value) Then
                If row.Cells("IsSelected").Value = True Then
                    thelist.Add(New AdressBookClass(CLng(row.Cells("id").Value), CStr(row.Cells("thename").Value), CStr(row.Cells("email").Value), True))
                End If
            End If
        Next
        Return thelist
    End Function

    Private Sub ImportAB_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportAB_btn.Click

        Me.Cursor = Cursors.WaitCursor

        Dim AdressIm As New m_AdressBook_Import
        ' Any result other than Abort reloads CompleteList from the database.
        If AdressIm.ShowDialog <> Windows.Forms.DialogResult.Abort Then
            m_CompleteList = New List(Of AdressBookClass)
            ZetVolleLijst()
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub export_xls_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_xls_btn.Click
        If DataGridView1.RowCount <= 0 Then
            Return
        End If

        ' Above 2500 rows the user can switch to CSV. Answering Yes runs the CSV export and
        ' returns, while No continues with Excel.
        If DataGridView1.RowCount > 2500 Then
            If MessageBox.Show(mMessages.translateEntry("<Attention, more than 2500 products selected to export to excel... This could create a huge file..do you wish to export to csv instead ?>"), mMessages.translateEntry("<Attention>"), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                export_csv_btn_Click(Me, e)
                Return
            End If
        End If
        export_xls_btn.Enabled = False
        Try

        Dim dgv As DataGridView = DataGridView1
        ' dgv is the on-screen grid itself, so hiding the IsSelected column also changes what the
        ' user sees.
        orderHideColumnsAndRemoveRows(dgv)

        Dim fileLocation As String = ""
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fileLocation = SaveFileDialog1.FileName
            Dim excelGen As New cExcelGenerator
            Dim book As CarlosAg.ExcelXmlWriter.Workbook = excelGen.generate(dgv, False)
            book.Save(fileLocation)
            ' This opens the saved file with whatever program the system associates with it.
            Diagnostics.Process.Start(fileLocation)
        End If

        Finally
            ' The Finally block re-enables the button even if generating or saving the workbook
            ' throws.
            export_xls_btn.Enabled = True
        End Try

        ' The list is rebuilt even when the save dialog was cancelled.
        m_CompleteList = New List(Of AdressBookClass)
        ZetVolleLijst()

    End Sub

    Private Sub export_csv_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_csv_btn.Click
        If DataGridView1.RowCount <= 0 Then
            Return
        End If

        export_csv_btn.Enabled = False

        Dim dgv As DataGridView = DataGridView1
        orderHideColumnsAndRemoveRows(dgv)

        Dim fileLocation As String = ""
        If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fileLocation = SaveFileDialog2.FileName
            Dim csvGen As New cCsvGenerator
            ' generate reports failure by returning False rather than throwing, which is why a
            ' message is shown here.
            If csvGen.generate(DataGridView1, fileLocation, False) Then
                Diagnostics.Process.Start(fileLocation)
            Else
                MessageBox.Show("Error while generating csv")
            End If
        End If

        ' This export has no Finally block, so an exception before this line leaves the button
        ' disabled.
        export_csv_btn.Enabled = True

        m_CompleteList = New List(Of AdressBookClass)
        ZetVolleLijst()

    End Sub

    ''' <summary>
    ''' Visible columns other than IsSelected get consecutive display positions in collection order,
    ''' and every other column is hidden. For example, visible id, IsSelected and thename end up as
    ''' id at 0 and thename at 1, with IsSelected hidden.
    ''' </summary>
    Private Sub orderHideColumnsAndRemoveRows(ByRef whichDgv As DataGridView)
        Dim displayIndex As Integer = 0
        For Each col As DataGridViewColumn In whichDgv.Columns
            If col.Visible = True AndAlso col.Name <> "IsSelected" Then
                col.DisplayIndex = displayIndex
                displayIndex += 1
            Else
                col.Visible = False
            End If
        Next

    End Sub
End Class
