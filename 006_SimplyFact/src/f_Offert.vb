' Declares the designer-managed part of a Windows form: its tab pages, group boxes, product grid
' columns, total text boxes, attachment list, buttons, numeric inputs and a binding source with a
' table adapter. It also holds the form's private working state: a customer list, an autocomplete
' collection of codes, a previous currency id and a cOffert instance. Dispose frees the designer's
' component container before the base form cleans up.
Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports SimplyFact.DBConnection
Imports ManageXML.XMLConfiguration
Imports TemplateParser.cTemplate


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_Offert
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True); when called
            ' from finalization they are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal then tears down the form's window and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these fields, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents war_months As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nostockcount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AddExistingProduct_btn As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents totalExclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TotalDiscount_tb As System.Windows.Forms.TextBox
    Friend WithEvents SubTotal_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents totalInclVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents totalVat_tb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents AttEdit_btn As System.Windows.Forms.Button
    Friend WithEvents Delete_Btn As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents AttBrowse_btn As System.Windows.Forms.Button
    Friend WithEvents AttScanItem_btn As System.Windows.Forms.Button
    Friend WithEvents ChangeDetails_button As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents nud_out_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Quantity_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_out_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents prod_spec_remark As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The binding source sits between the grid and the data the table adapter loads.
    ''' </summary>
    Friend WithEvents OutProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter

    Private dezeDir As String

    Private m_CurrentCustomers As List(Of cTinyCustomer)
    ''' <summary>
    ''' An AutoCompleteStringCollection can be set as a text box's custom autocomplete source.
    ''' </summary>
    Private m_customerCodeList As AutoCompleteStringCollection
    ''' <summary>
    ''' Kept as a Long, so it must be compared against Long currency ids.
    ''' </summary>
    Private m_previousCurrencyId As Long
    Private m_changingOffert As cOffert


End Class
