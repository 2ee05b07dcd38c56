' Stand-in for CarlosAg.ExcelXmlWriter (see Workbook.vb): worksheets, their table, columns, rows
' and cells.
Imports System.Collections.ObjectModel
Imports System.Xml

Public Enum DataType
    NotSet
    [String]
    Number
    [DateTime]
    [Boolean]
    [Error]
End Enum

Public Class WorksheetCollection
    Inherits Collection(Of Worksheet)

    Public Overloads Function Add(ByVal name As String) As Worksheet
        Dim sheet As New Worksheet(name)
        Add(sheet)
        Return sheet
    End Function

End Class

Public Class Worksheet

    Private m_table As New WorksheetTable

    Public Sub New(ByVal name As String)
        Me.Name = name
    End Sub

    Public Property Name() As String

    Public ReadOnly Property Table() As WorksheetTable
        Get
            Return m_table
        End Get
    End Property

    Friend Sub Write(ByVal writer As XmlWriter)
        writer.WriteStartElement("", "Worksheet", Workbook.SpreadsheetNamespace)
        writer.WriteAttributeString("ss", "Name", Workbook.SpreadsheetNamespace, Name)
        m_table.Write(writer)
        writer.WriteEndElement()
    End Sub

End Class

Public Class WorksheetTable

    Private m_columns As New WorksheetColumnCollection
    Private m_rows As New WorksheetRowCollection

    Public ReadOnly Property Columns() As WorksheetColumnCollection
        Get
            Return m_columns
        End Get
    End Property

    Public ReadOnly Property Rows() As WorksheetRowCollection
        Get
            Return m_rows
        End Get
    End Property

    Friend Sub Write(ByVal writer As XmlWriter)
        writer.WriteStartElement("", "Table", Workbook.SpreadsheetNamespace)
        For Each column As WorksheetColumn In m_columns
            column.Write(writer)
        Next
        For Each row As WorksheetRow In m_rows
            row.Write(writer)
        Next
        writer.WriteEndElement()
    End Sub

End Class

Public Class WorksheetColumnCollection
    Inherits Collection(Of WorksheetColumn)

    Public Overloads Function Add(ByVal width As Integer) As WorksheetColumn
        Dim column As New WorksheetColumn(width)
        Add(column)
        Return column
    End Function

End Class

Public Class WorksheetColumn

    Public Sub New(ByVal width As Integer)
        Me.Width = width
    End Sub

    ''' <summary>
    ''' The width in points.
    ''' </summary>
    Public Property Width() As Integer

    Friend Sub Write(ByVal writer As XmlWriter)
        writer.WriteStartElement("", "Column", Workbook.SpreadsheetNamespace)
        writer.WriteAttributeString("ss", "Width", Workbook.SpreadsheetNamespace, Width.ToString(Globalization.CultureInfo.InvariantCulture))
        writer.WriteEndElement()
    End Sub

End Class

Public Class WorksheetRowCollection
    Inherits Collection(Of WorksheetRow)

    Public Overloads Function Add() As WorksheetRow
        Dim row As New WorksheetRow
        Add(row)
        Return row
    End Function

End Class

Public Class WorksheetRow

    Private m_cells As New WorksheetCellCollection

    Public ReadOnly Property Cells() As WorksheetCellCollection
        Get
            Return m_cells
        End Get
    End Property

    Friend Sub Write(ByVal writer As XmlWriter)
        writer.WriteStartElement("", "Row", Workbook.SpreadsheetNamespace)
        For Each cell As WorksheetCell In m_cells
            cell.Write(writer)
        Next
        writer.WriteEndElement()
    End Sub

End Class

Public Class WorksheetCellCollection
    Inherits Collection(Of WorksheetCell)

    Public Overloads Function Add(ByVal text As String) As WorksheetCell
        Return Add(text, DataType.String, Nothing)
    End Function

    Public Overloads Function Add(ByVal text As String, ByVal type As DataType, ByVal styleID As String) As WorksheetCell
        Dim cell As New WorksheetCell(text, type, styleID)
        Add(cell)
        Return cell
    End Function

End Class

''' <summary>
''' Unlike the library, this stub's cells hold only data and a style ID: there is no formula,
''' hyperlink, comment, index or merging across or down cells, so none of these reach the file.
''' </summary>
Public Class WorksheetCell

    Private m_data As New WorksheetCellData

    Public Sub New()
    End Sub

    Public Sub New(ByVal text As String, ByVal type As DataType, ByVal styleID As String)
        m_data.Text = text
        m_data.Type = type
        Me.StyleID = styleID
    End Sub

    Public ReadOnly Property Data() As WorksheetCellData
        Get
            Return m_data
        End Get
    End Property

    ''' <summary>
    ''' The ID of a style of the workbook's Styles, or Nothing.
    ''' </summary>
    Public Property StyleID() As String

    Friend Sub Write(ByVal writer As XmlWriter)
        writer.WriteStartElement("", "Cell", Workbook.SpreadsheetNamespace)
        If Not String.IsNullOrEmpty(StyleID) Then
            writer.WriteAttributeString("ss", "StyleID", Workbook.SpreadsheetNamespace, StyleID)
        End If
        m_data.Write(writer)
        writer.WriteEndElement()
    End Sub

End Class

Public Class WorksheetCellData

    ''' <summary>
    ''' The value as written in the file: a Number with a decimal point, a DateTime as
    ''' yyyy-MM-ddTHH:mm:ss, a Boolean as 1 or 0.
    ''' </summary>
    Public Property Text() As String
    Public Property Type() As DataType = DataType.String

    ''' <summary>
    ''' A cell without text is written without data.
    ''' </summary>
    Friend Sub Write(ByVal writer As XmlWriter)
        If String.IsNullOrEmpty(Text) Then Return
        writer.WriteStartElement("", "Data", Workbook.SpreadsheetNamespace)
        writer.WriteAttributeString("ss", "Type", Workbook.SpreadsheetNamespace, If(Type = DataType.NotSet, DataType.String, Type).ToString)
        writer.WriteString(Text)
        writer.WriteEndElement()
    End Sub

End Class
