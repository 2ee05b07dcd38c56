' Stand-in for CarlosAg.ExcelXmlWriter (see Workbook.vb): the workbook's cell styles.
Imports System.Collections.ObjectModel
Imports System.Xml

''' <summary>
''' Unlike SpreadsheetML and the library, which also name further horizontal alignments such as
''' Fill, Justify and CenterAcrossSelection, this stub has only these four.
''' </summary>
Public Enum StyleHorizontalAlignment
    Automatic
    Left
    Center
    Right
End Enum

''' <summary>
''' Unlike SpreadsheetML, which also names further fill patterns such as Gray50 and HorzStripe, this
''' stub has only NotSet and Solid.
''' </summary>
Public Enum StyleInteriorPattern
    NotSet
    Solid
End Enum

Public Class WorksheetStyleCollection
    Inherits Collection(Of WorksheetStyle)

    Public Overloads Function Add(ByVal id As String) As WorksheetStyle
        Dim style As New WorksheetStyle(id)
        Add(style)
        Return style
    End Function

End Class

''' <summary>
''' Unlike the library's styles, which also carry borders, this stub's styles hold and write no
''' Borders.
''' </summary>
Public Class WorksheetStyle

    Private m_font As New WorksheetStyleFont
    Private m_interior As New WorksheetStyleInterior
    Private m_alignment As New WorksheetStyleAlignment

    Public Sub New(ByVal id As String)
        Me.ID = id
    End Sub

    Public Property ID() As String

    Public ReadOnly Property Font() As WorksheetStyleFont
        Get
            Return m_font
        End Get
    End Property

    Public ReadOnly Property Interior() As WorksheetStyleInterior
        Get
            Return m_interior
        End Get
    End Property

    Public ReadOnly Property Alignment() As WorksheetStyleAlignment
        Get
            Return m_alignment
        End Get
    End Property

    ''' <summary>
    ''' An Excel number format such as "0.00" or "Short Date"; Nothing for none.
    ''' </summary>
    Public Property NumberFormat() As String

    Friend Sub Write(ByVal writer As XmlWriter)
        Dim ns As String = Workbook.SpreadsheetNamespace
        writer.WriteStartElement("", "Style", ns)
        writer.WriteAttributeString("ss", "ID", ns, ID)
        If m_alignment.Horizontal <> StyleHorizontalAlignment.Automatic Then
            writer.WriteStartElement("", "Alignment", ns)
            writer.WriteAttributeString("ss", "Horizontal", ns, m_alignment.Horizontal.ToString)
            writer.WriteEndElement()
        End If
        If m_font.Bold OrElse m_font.Italic OrElse Not String.IsNullOrEmpty(m_font.FontName) OrElse m_font.Size > 0 OrElse Not String.IsNullOrEmpty(m_font.Color) Then
            writer.WriteStartElement("", "Font", ns)
            If Not String.IsNullOrEmpty(m_font.FontName) Then writer.WriteAttributeString("ss", "FontName", ns, m_font.FontName)
            If m_font.Size > 0 Then writer.WriteAttributeString("ss", "Size", ns, m_font.Size.ToString(Globalization.CultureInfo.InvariantCulture))
            If Not String.IsNullOrEmpty(m_font.Color) Then writer.WriteAttributeString("ss", "Color", ns, m_font.Color)
            If m_font.Bold Then writer.WriteAttributeString("ss", "Bold", ns, "1")
            If m_font.Italic Then writer.WriteAttributeString("ss", "Italic", ns, "1")
            writer.WriteEndElement()
        End If
        If Not String.IsNullOrEmpty(m_interior.Color) OrElse m_interior.Pattern <> StyleInteriorPattern.NotSet Then
            writer.WriteStartElement("", "Interior", ns)
            If Not String.IsNullOrEmpty(m_interior.Color) Then writer.WriteAttributeString("ss", "Color", ns, m_interior.Color)
            If m_interior.Pattern <> StyleInteriorPattern.NotSet Then writer.WriteAttributeString("ss", "Pattern", ns, m_interior.Pattern.ToString)
            writer.WriteEndElement()
        End If
        If Not String.IsNullOrEmpty(NumberFormat) Then
            writer.WriteStartElement("", "NumberFormat", ns)
            writer.WriteAttributeString("ss", "Format", ns, NumberFormat)
            writer.WriteEndElement()
        End If
        writer.WriteEndElement()
    End Sub

End Class

Public Class WorksheetStyleFont
    Public Property Bold() As Boolean
    Public Property Italic() As Boolean
    Public Property FontName() As String
    ''' <summary>
    ''' The size in points; 0 for the default.
    ''' </summary>
    Public Property Size() As Integer
    ''' <summary>
    ''' A colour as #RRGGBB.
    ''' </summary>
    Public Property Color() As String
End Class

Public Class WorksheetStyleInterior
    ''' <summary>
    ''' A colour as #RRGGBB; shown with Pattern Solid.
    ''' </summary>
    Public Property Color() As String
    Public Property Pattern() As StyleInteriorPattern
End Class

Public Class WorksheetStyleAlignment
    Public Property Horizontal() As StyleHorizontalAlignment
End Class
