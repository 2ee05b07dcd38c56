' Stand-in for Microsoft.Reporting.WinForms (assembly Microsoft.ReportViewer.WinForms), which no
' package registry serves and Mono lacks. It renders no report definition: the viewer shows the
' name of the report it was given, the parameters set on it and, one tab each, the rows of the
' data sources handed to it. Only the members that ReportForm uses.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Windows.Forms

Public Enum ZoomMode
    FullPage
    PageWidth
    Percent
End Enum

Public Class ReportParameter

    Private m_values As New StringCollection

    Public Sub New()
    End Sub

    Public Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        m_values.Add(value)
    End Sub

    Public Property Name() As String = ""

    Public ReadOnly Property Values() As StringCollection
        Get
            Return m_values
        End Get
    End Property

End Class

Public Class ReportDataSource

    Public Sub New()
    End Sub

    Public Sub New(ByVal name As String, ByVal dataSourceValue As Object)
        Me.Name = name
        Me.Value = dataSourceValue
    End Sub

    Public Property Name() As String = ""
    Public Property Value() As Object

End Class

Public Class ReportDataSourceCollection
    Inherits Collection(Of ReportDataSource)
End Class

Public Class LocalReport

    Private m_owner As ReportViewer
    Private m_dataSources As New ReportDataSourceCollection
    Private m_parameters As New List(Of ReportParameter)

    Friend Sub New(ByVal owner As ReportViewer)
        m_owner = owner
    End Sub

    Public ReadOnly Property DataSources() As ReportDataSourceCollection
        Get
            Return m_dataSources
        End Get
    End Property

    ''' <summary>
    ''' The name of the report definition; shown, not read.
    ''' </summary>
    Public Property ReportEmbeddedResource() As String = ""

    ''' <summary>
    ''' The parameters set so far; one set later under the same name takes the place of the
    ''' earlier one.
    ''' </summary>
    Friend ReadOnly Property Parameters() As List(Of ReportParameter)
        Get
            Return m_parameters
        End Get
    End Property

    Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
        For Each item As ReportParameter In parameters
            m_parameters.RemoveAll(Function(p) String.Equals(p.Name, item.Name, StringComparison.OrdinalIgnoreCase))
            m_parameters.Add(item)
        Next
    End Sub

    Public Sub Refresh()
        m_owner.RefreshReport()
    End Sub

End Class

Public Class ReportViewer
    Inherits UserControl

    Private m_localReport As LocalReport
    Private m_header As Label
    Private m_pages As TabControl

    Public Sub New()
        m_localReport = New LocalReport(Me)
        m_pages = New TabControl
        m_pages.Dock = DockStyle.Fill
        m_header = New Label
        m_header.Dock = DockStyle.Top
        m_header.AutoSize = True
        m_header.Padding = New Padding(3)
        Controls.Add(m_pages)
        Controls.Add(m_header)
    End Sub

    Public ReadOnly Property LocalReport() As LocalReport
        Get
            Return m_localReport
        End Get
    End Property

    Public Property ZoomMode() As ZoomMode = ZoomMode.FullPage

    ''' <summary>
    ''' Drops the report, its data sources and parameters.
    ''' </summary>
    Public Sub Reset()
        m_localReport = New LocalReport(Me)
        RefreshReport()
    End Sub

    ''' <summary>
    ''' Shows the report's name, its parameters and the rows of its data sources as they are now.
    ''' </summary>
    Public Sub RefreshReport()
        Dim header As New System.Text.StringBuilder(m_localReport.ReportEmbeddedResource)
        For Each item As ReportParameter In m_localReport.Parameters
            Dim values(item.Values.Count - 1) As String
            item.Values.CopyTo(values, 0)
            header.AppendLine()
            header.Append(item.Name & " = " & String.Join(", ", values))
        Next
        m_header.Text = header.ToString

        While m_pages.TabPages.Count > m_localReport.DataSources.Count
            Dim last As TabPage = m_pages.TabPages(m_pages.TabPages.Count - 1)
            m_pages.TabPages.Remove(last)
            last.Dispose()
        End While
        For i As Integer = 0 To m_localReport.DataSources.Count - 1
            Dim grid As DataGridView
            If i < m_pages.TabPages.Count Then
                grid = CType(m_pages.TabPages(i).Controls(0), DataGridView)
            Else
                Dim page As New TabPage
                grid = New DataGridView
                grid.Dock = DockStyle.Fill
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
                page.Controls.Add(grid)
                m_pages.TabPages.Add(page)
            End If
            Dim source As ReportDataSource = m_localReport.DataSources(i)
            m_pages.TabPages(i).Text = source.Name
            If grid.DataSource IsNot source.Value Then grid.DataSource = source.Value
        Next
    End Sub

End Class
