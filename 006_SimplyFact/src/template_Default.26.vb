Imports TemplateParser
Imports SimplyTemplateInterface
Imports CarlosAg.ExcelXmlWriter
Imports System.Drawing
Imports iTextSharp.text
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports iTextSharp.text.pdf
Partial Public Class template_Default

#Region "Direct print version - Id 1"

#End Region


    ''' <summary>
    ''' The body is empty, so Visual Basic returns Nothing here; callers must handle a null
    ''' Document.
    ''' </summary>
    Private Function generateDelNoteDoc_Template_1(ByVal whichDoc As Document) As Document
    End Function

#Region "Direct print version - Id 2"

#End Region

    ''' <summary>
    ''' Returns Nothing as well.
    ''' </summary>
    Private Function generateDelNoteDoc_Template_2(ByVal whichDoc As Document) As Document
    End Function

    ''' <summary>
    ''' Returns Nothing as well.
    ''' </summary>
    Private Function generateDelNoteDoc_Template_3(ByVal whichDoc As Document) As Document
    End Function
End Class
