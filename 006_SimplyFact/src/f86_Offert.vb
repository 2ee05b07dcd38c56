#Region " Imports "

Imports System.Data.SqlClient
Imports SimplyFact.Shared
Imports SimplyFact.Invoices
Imports SimplyFact.Offerts

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f86_Offert
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is still disposed, and its window handle
        ' released, even if disposing the component container throws.
        Try
            ' disposing is False when this runs from the finalizer, when other managed objects
            ' must not be touched, so the container is only disposed on an explicit Dispose call.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes each component registered in it, so those
                ' components need no separate cleanup here.
                components.Dispose()
            End If
        Finally
            ' This runs whether or not the container threw, and it passes on the same disposing
            ' flag so the base form can tell the two call paths apart.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach through Handles clauses, and
    ''' assigning a new instance to one of these fields moves those handlers to the new object. Each
    ''' checkbox column shows a Boolean-style cell for each grid row.
    ''' </summary>
    Friend WithEvents manual As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents product_netinprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents product_in_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents product_net_out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents product_out_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_years As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_months As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nostockcount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Totals_gb As System.Windows.Forms.GroupBox
    Friend WithEvents TotalDiscount_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents totalExclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents totalInclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents totalVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents SubTotal_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AddExistingProduct_btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents Change_Button As System.Windows.Forms.Button
    Friend WithEvents Save_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ChangeDetails_button As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown values are Decimal and are kept within each control's Minimum and Maximum, so
    ''' code reading them never gets a value outside that range.
    ''' </summary>
    Friend WithEvents nud_out_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Quantity_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_out_PricePerPiece As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Sits between a data source and the bound controls and tracks the current row, so controls
    ''' bound through it move together.
    ''' </summary>
    Friend WithEvents OutProductsBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' A typed table adapter that wraps SQL commands for filling and updating its data table; the
    ''' table holds no rows until one of its fill methods is called.
    ''' </summary>
    Friend WithEvents Out_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents prod_spec_remark As System.Windows.Forms.TextBox

#Region " Declarations "
    ''' <summary>
    ''' Dim at class level makes this field private to the form, and it starts as Nothing like the
    ''' other reference fields below.
    ''' </summary>
    Dim dezeDir As String
    Private m_CurrentCustomers As List(Of cTinyCustomer)
    ''' <summary>
    ''' Holds the entries for text box autocompletion. It only takes effect once a control uses it
    ''' as its custom source, and it is Nothing until assigned.
    ''' </summary>
    Private m_customerCodeList As AutoCompleteStringCollection

    ''' <summary>
    ''' An Int64 field starts at 0, so code that reads it before any assignment sees 0 rather than
    ''' Nothing.
    ''' </summary>
    Private m_previousCurrencyId As Int64

    ''' <summary>
    ''' Nothing until assigned, so any code that uses it must check for Nothing first.
    ''' </summary>
    Private m_changingOffert As cOffert

#End Region

End Class
