''' <summary>
''' Maintains the currency table through a bound grid and an entry panel, and keeps the
''' default-currency setting consistent with that table. Loading fills the dataset and shows the
''' default currency's symbol as the reference for new rates; saving writes grid edits back and
''' refreshes that label. Adding first saves pending grid edits and stops if any remain. It then
''' checks the name and symbol flags kept by the text-change handlers and the rate before inserting.
''' The first currency inserted while no default exists becomes the default, and the default row
''' cannot be removed.
''' </summary>
Public Class f_Currency
    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' Starts False, so Add is refused until the name box has been edited to a valid value; the
    ''' symbol flag below works the same way.
    ''' </summary>
    Private m_isValidName As Boolean = False
    Private m_isValidSymbol As Boolean = False
    ''' <summary>
    ''' Last clicked grid cell value, split by whether it holds a Double; written by the
    ''' CellContentClick handler.
    ''' </summary>
    Private m_helpStrValue As String = ""
    Private m_helpDoubleValue As Double = 0.0

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Runs after InitializeComponent because captions can only be applied once the designer
        ' has created the controls.
        mLang.LoadCaptions(Me)

    End Sub

#Region "Form functionality"

    Private Sub f_Currency_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        getDefaultCurrency()
    End Sub

    Private Sub Save_DG_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_DG_Btn.Click
        Try
            ' Writes added, changed and deleted rows of the dataset table to the database; on
            ' failure those changes stay pending in the dataset.
            Me.CurrenciesTableAdapter.Update(Me.SimplyfactDBDataSet.Currencies)
            getDefaultCurrency()
        Catch sqlexp As Exception
            Main.err.appendError(sqlexp, mMessages.translateEntry("<Error during update of currencies>"))
            MessageBox.Show(mMessages.translateEntry("<Error during update of currencies>"))
        End Try
    End Sub

    Private Sub Add_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Btn.Click
        ' Saving first keeps the Insert and the later Fill from discarding unsaved grid edits.
        Save_DG_Btn_Click(Me, e)
        ' If the save failed, changes are still pending and Add stops silently after the save's
        ' own error message.
        If Me.SimplyfactDBDataSet.Currencies.GetChanges() IsNot Nothing Then Return

        If m_isValidName = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"), mMessages.translateEntry("<Invalid name>"))
            in_Name.Focus()
        ElseIf m_isValidSymbol = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid symbol>"), mMessages.translateEntry("<Invalid symbol>"))
            in_Symbol.Focus()
        ElseIf nud_currencyvalue.Value <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid value>"), mMessages.translateEntry("<Invalid value>"))
            nud_currencyvalue.Focus()
        Else

            Try
                ' Inserts straight into the database, bypassing the dataset, which is why the
                ' table is refilled next.
                Me.CurrenciesTableAdapter.Insert(in_Name.Text, in_Symbol.Text, Convert.ToDouble(nud_currencyvalue.Value))
            Catch sqlexp As Exception
                Main.err.appendError(sqlexp, mMessages.translateEntry("<Error during save of new currencies>"))
                MessageBox.Show(mMessages.translateEntry("<Error during save of new currencies>"))
                Return
            End Try

            Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
            ' With no default yet (0), the row just inserted becomes the default. Example: on an
            ' empty table the rate box is locked at 1, the user adds a name and a symbol, and that
            ' row's id becomes the default.
            If My.Settings.defaultCurrency = 0 Then
                setNewDefaultCurrency()
            End If

            ' Clearing the boxes fires the TextChanged handlers, which reset both flags to False
            ' and colour the boxes red.
            in_Name.Text = ""
            in_Symbol.Text = ""
            nud_currencyvalue.Value = 0

            ' Resets the rate to 1 and locks it again if there is still no default; otherwise the
            ' rate stays 0 until the user enters a new one.
            getDefaultCurrency()

        End If

    End Sub

    Private Sub Remove_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_Btn.Click
        Dim CurrentRow As Integer
        Dim id As Long
        If DataGridView1.SelectedCells.Count < 1 Then Exit Sub
        ' Only the row of the first selected cell is used, whatever else is selected.
        CurrentRow = DataGridView1.SelectedCells(0).RowIndex

        If CurrentRow < 0 Then
            Exit Sub
        End If

        id = DataGridView1("id", CurrentRow).Value
        ' The default currency is protected from deletion because the reference label and rates
        ' depend on it.
        If id = My.Settings.defaultCurrency Then
            MessageBox.Show(mMessages.translateEntry("<Cannot delete current entry, entry is still used as default value>"))
        Else
            Try
                Me.CurrenciesTableAdapter.DeleteByIdQuery(id)
            Catch sqlexp As Exception
                Main.err.appendError(sqlexp, mMessages.translateEntry("<Error during deleting current entry>"))
                MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
            End Try
            ' Refills even after a failed delete so the grid matches the database.
            Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        End If

    End Sub

#End Region

#Region "Validation"

    Private Sub in_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Name.TextChanged
        ' Names need at least three characters, e.g. "US" is rejected and "USD" accepted; grid
        ' column 1 applies the same minimum.
        If in_Name.Text.Length < 3 Then
            m_isValidName = False
            setBackColorName()
        Else
            m_isValidName = True
            setBackColorName()
        End If
    End Sub

    Private Sub in_Symbol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Symbol.TextChanged
        ' Any non-empty symbol is accepted.
        If in_Symbol.Text.Length < 1 Then
            m_isValidSymbol = False
            setBackColorSymbol()
        Else
            m_isValidSymbol = True
            setBackColorSymbol()
        End If
    End Sub

    Private Sub setBackColorName()
        If m_isValidName = True Then
            in_Name.BackColor = Color.LightGreen
        Else
            in_Name.BackColor = Color.OrangeRed
        End If
    End Sub

    Private Sub setBackColorSymbol()
        If m_isValidSymbol = True Then
            in_Symbol.BackColor = Color.LightGreen
        Else
            in_Symbol.BackColor = Color.OrangeRed
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Header clicks report index -1 and are ignored.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            If TypeOf DataGridView1(e.ColumnIndex, e.RowIndex).Value Is Double Then
                m_helpDoubleValue = DataGridView1(e.ColumnIndex, e.RowIndex).Value
            Else
                m_helpStrValue = DataGridView1(e.ColumnIndex, e.RowIndex).Value
            End If
        End If
    End Sub

    Private Sub DataGridView1_Cellvaluechanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
    End Sub

    Private Sub DataGridView1_Cellvalidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        ' For a Double cell whose typed text equals the stored value's text, the column checks
        ' below are skipped.
        If TypeOf DataGridView1(e.ColumnIndex, e.RowIndex).Value Is Double Then
            If e.FormattedValue.ToString = DataGridView1(e.ColumnIndex, e.RowIndex).Value.ToString Then
                Exit Sub
            Else
                Try
                    ' Compares text with the stored object through late binding; a conversion
                    ' failure is logged and reported instead of propagating.
                    If e.FormattedValue.ToString = DataGridView1(e.ColumnIndex, e.RowIndex).Value Then
                        Exit Sub
                    End If
                Catch ex As Exception
                    Main.err.appendError(ex, "Unknown input type")
                    MessageBox.Show("Unknown input type", "Unknown", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If
        End If
        ' Columns are checked by position: 0 is not checked, 1 is the name, 2 the symbol and 3 the
        ' rate.
        Select Case e.ColumnIndex
            Case 0

            Case 1
                If e.RowIndex > -1 Then
                    If e.FormattedValue.ToString.Length < 3 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        ' CancelEdit throws away the typed value and restores the cell's previous
                        ' content.
                        DataGridView1.CancelEdit()
                    End If
                End If
            Case 2
                If e.RowIndex > -1 Then
                    If e.FormattedValue.ToString.Length < 1 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        DataGridView1.CancelEdit()
                    End If
                End If
            Case 3
                If e.RowIndex > -1 Then
                    Dim parsedValue As Double
                    ' Empty text, unparsable text or zero is rejected. For example, "x" fails
                    ' TryParse and "0" parses to 0; both restore the old value.
                    If e.FormattedValue.ToString = "" OrElse Not Double.TryParse(e.FormattedValue.ToString, parsedValue) OrElse parsedValue = 0 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        DataGridView1.CancelEdit()
                    End If
                End If
        End Select
    End Sub

    Private Sub DataGridView1_dataerror(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show(mMessages.translateEntry("<Unexpected error>"))
        ' Suppresses the grid's default exception for bad data, and the cell is reverted instead.
        e.ThrowException = False
        DataGridView1.CancelEdit()

    End Sub
#End Region

#Region "Currency settings"

    Private Sub getDefaultCurrency()
        Dim symbol As String = ""
        ' A setting of 0 means no default; the rate box is locked at 1 so the next currency added
        ' becomes the reference at rate 1.
        If My.Settings.defaultCurrency = 0 Then
            symbol = mMessages.translateEntry("<No default currency set>")
            nud_currencyvalue.Value = 1
            nud_currencyvalue.Enabled = False
        Else

            Try
                ' The symbol is read from the database by the stored id, not from the dataset.
                symbol = CurrenciesTableAdapter.SelectSymbolByIdQuery(My.Settings.defaultCurrency)
                nud_currencyvalue.Enabled = True
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No default currency set>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching symbol of default currency>"))
                symbol = mMessages.translateEntry("<No default currency set>")
            End Try

            ' An empty symbol is handled like a missing default: the setting is cleared to 0 and
            ' the rate box locked, which lets the next Add set a new default.
            If symbol = "" Then
                My.Settings.defaultCurrency = 0
                symbol = mMessages.translateEntry("<No default currency set>")
                nud_currencyvalue.Value = 1
                nud_currencyvalue.Enabled = False
            End If
        End If
        ' The label shows either the default's symbol or the translated notice.
        ReferenceValue_lbl.Text = symbol
    End Sub

    Private Sub setNewDefaultCurrency()
        Dim defaultID As Long = 0

        Try
            ' Takes the latest id as the row just inserted by Add_Btn_Click, which calls this
            ' right after Insert and Fill.
            defaultID = CurrenciesTableAdapter.SelectLatestIdQuery
            My.Settings.defaultCurrency = defaultID
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during fetch of latest id>"))
            MessageBox.Show(mMessages.translateEntry("<Error during fetch of latest id>"))
            ' On failure the setting stays 0, so the next successful Add tries again.
            Return
        End Try

        ' Reached only when the new default was stored.
        MessageBox.Show(mMessages.translateEntry("<New default currency set>"))

    End Sub

#End Region

End Class
