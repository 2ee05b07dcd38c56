''' <summary>
''' A Windows form for maintaining stored credit numbers, each with an IBAN and a remark. On load,
''' the table adapter fills the Creditnrs dataset table. Entering a grid row copies that row into
''' the "current" text boxes, where it can be changed or deleted. The new-entry boxes feed Add
''' instead. Each write goes straight to the database through the adapter, then the table is
''' refilled. On failure, the error is logged on the main form, a translated message is shown and
''' the refill is skipped.
''' </summary>
Public Class er_CreditNr

#Region "Declarations"
    ''' <summary>
    ''' Source of translated message texts used for every error shown by this form.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' The language objects are fetched before InitializeComponent, and captions are applied
    ''' afterwards, once the controls exist.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
    End Sub
#End Region

#Region "Form Events"

    Private Sub er_CreditNr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CreditnrsTableAdapter.Fill(Me.SimplyfactDBDataSet.Creditnrs)

    End Sub
    Private Sub Creditnr_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Creditnr_tb.TextChanged
        Call checkAddNewButton()
    End Sub
    Private Sub Iban_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Iban_tb.TextChanged
        Call checkAddNewButton()
    End Sub
    Private Sub cur_Creditnr_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cur_Creditnr_tb.TextChanged
        Call checkChangeButton()
    End Sub
    Private Sub cur_Iban_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cur_Iban_tb.TextChanged
        Call checkChangeButton()
    End Sub
    ''' <summary>
    ''' Runs each time a grid row becomes current, so the edit boxes always mirror the selected row.
    ''' Delete becomes available only here.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        If e Is EventArgs.Empty Then
            cur_Creditnr_tb.Text = ""
            cur_Iban_tb.Text = ""
            cur_Remark_tb.Text = ""
            Delete_btn.Enabled = False
        Else
            Try
                cur_Creditnr_tb.Text = mc_general.mc_str(DataGridView1.Rows(e.RowIndex).Cells("creditnr").Value)
                cur_Iban_tb.Text = mc_general.mc_str(DataGridView1.Rows(e.RowIndex).Cells("creditiban").Value)
                cur_Remark_tb.Text = mc_general.mc_str(DataGridView1.Rows(e.RowIndex).Cells("remark").Value)
                Delete_btn.Enabled = True
            Catch ex As Exception
                ' Shows the raw exception text, without translation.
                MessageBox.Show(ex.ToString)
            End Try
        End If
    End Sub
#End Region

    Private Sub checkAddNewButton()
        ' Both the number and the IBAN must be longer than three characters. For example, "DE12"
        ' (4) passes, but "123" (3) disables Add.
        If Not (Creditnr_tb.TextLength > 3 AndAlso Iban_tb.TextLength > 3) Then Add_btn.Enabled = False : Exit Sub
        Add_btn.Enabled = True
    End Sub

    Private Sub checkChangeButton()
        If Not (cur_Creditnr_tb.TextLength > 3 AndAlso cur_Iban_tb.TextLength > 3) Then Change_btn.Enabled = False : Exit Sub
        Change_btn.Enabled = True
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

    Private Sub Add_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_btn.Click
        Try
            ' The row is inserted directly in the database, not in the dataset, so the Fill below
            ' is what makes it appear in the grid.
            Me.CreditnrsTableAdapter.Insert(Me.Creditnr_tb.Text, Me.Iban_tb.Text, Me.Remark_tb.Text)
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to insert new item>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to insert new item>"))
            Exit Sub
        End Try

        Me.CreditnrsTableAdapter.Fill(Me.SimplyfactDBDataSet.Creditnrs)

        ' The boxes are cleared only after a successful insert. Clearing them raises TextChanged,
        ' which disables Add again.
        Me.Creditnr_tb.Text = ""
        Me.Iban_tb.Text = ""
        Me.Remark_tb.Text = ""
    End Sub

    Private Sub Change_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_btn.Click
        Try
            ' The edited values come from the current boxes. The key is the denId of the first
            ' selected grid row.
            Me.CreditnrsTableAdapter.UpdateByIdQuery(cur_Creditnr_tb.Text, cur_Iban_tb.Text, cur_Remark_tb.Text, CType(DataGridView1.SelectedRows(0).Cells("denId").Value, Long))
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to update current item>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to update current item>"))
            Exit Sub
        End Try

        Me.CreditnrsTableAdapter.Fill(Me.SimplyfactDBDataSet.Creditnrs)
    End Sub

    Private Sub Delete_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_btn.Click
        Try
            Me.ddTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
        Catch ex As Exception

        End Try

        ' Deletion is refused while any direct debit still counts this credit number's denId.
        If ddTableAdapter.CountByCreditnrQuery(CType(DataGridView1.SelectedRows(0).Cells("denId").Value, Long?)) > 0 Then
            MessageBox.Show(mMessages.translateEntry("<Unable to delete, credit nr still in use>"))
            Exit Sub
        End If

        Try
            ' Runs only after the usage check found no referencing direct debits.
            Me.CreditnrsTableAdapter.DeleteByIdQuery(CType(DataGridView1.SelectedRows(0).Cells("denId").Value, Long))
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete current item>"))
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete current item>"))
            Exit Sub
        End Try

        ' Reloading drops the deleted row from the grid and moves the current row, which refreshes
        ' the edit boxes.
        Me.CreditnrsTableAdapter.Fill(Me.SimplyfactDBDataSet.Creditnrs)
    End Sub

End Class
