' Stand-in for CarlosAg.ExcelXmlWriter, which no package registry serves: a workbook of
' worksheets, rows, cells and styles that Save writes as an Excel 2003 XML Spreadsheet
' (SpreadsheetML), the file that Excel and LibreOffice Calc open under the name .xls. Only the
' members that the suite's Excel exports use.
Imports System.IO
Imports System.Xml

Public Class Workbook

    Friend Const SpreadsheetNamespace As String = "urn:schemas-microsoft-com:office:spreadsheet"

    Private m_worksheets As New WorksheetCollection
    Private m_styles As New WorksheetStyleCollection

    Public ReadOnly Property Worksheets() As WorksheetCollection
        Get
            Return m_worksheets
        End Get
    End Property

    Public ReadOnly Property Styles() As WorksheetStyleCollection
        Get
            Return m_styles
        End Get
    End Property

    Public Sub Save(ByVal filename As String)
        Using stream As New FileStream(filename, FileMode.Create, FileAccess.Write)
            Save(stream)
        End Using
    End Sub

    Public Sub Save(ByVal stream As Stream)
        Dim settings As New XmlWriterSettings
        settings.Indent = True
        settings.Encoding = New Text.UTF8Encoding(False)
        Using writer As XmlWriter = XmlWriter.Create(stream, settings)
            writer.WriteStartDocument()
            writer.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
            writer.WriteStartElement("", "Workbook", SpreadsheetNamespace)
            writer.WriteAttributeString("xmlns", "o", Nothing, "urn:schemas-microsoft-com:office:office")
            writer.WriteAttributeString("xmlns", "x", Nothing, "urn:schemas-microsoft-com:office:excel")
            writer.WriteAttributeString("xmlns", "ss", Nothing, SpreadsheetNamespace)
            If m_styles.Count > 0 Then
                writer.WriteStartElement("", "Styles", SpreadsheetNamespace)
                For Each style As WorksheetStyle In m_styles
                    style.Write(writer)
                Next
                writer.WriteEndElement()
            End If
            For Each sheet As Worksheet In m_worksheets
                sheet.Write(writer)
            Next
            writer.WriteEndElement()
            writer.WriteEndDocument()
        End Using
    End Sub

End Class
