' Stand-in for TemplateParser.Parser of the TemplateParser library, which no package registry
' serves. Only what the suite calls: New Parser(templateFile, variables) and Parse().
' A placeholder is the name of a Hashtable key between two pairs of hashes, as in
' ##custName## or ##docToPay## (the keys of FactObject.returnHashTable). A placeholder whose name
' is not in the table stays as it is.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Parser

    Private m_templateFile As String
    Private m_variables As Hashtable

    Public Sub New(ByVal templateFile As String, ByVal variables As Hashtable)
        m_templateFile = templateFile
        m_variables = variables
    End Sub

    ''' <summary>
    ''' Reads the template file and returns its text with every known placeholder replaced by the
    ''' value of its key (Nothing gives an empty text). A missing file throws.
    ''' </summary>
    Public Function Parse() As String
        Dim text As String
        Using reader As New StreamReader(m_templateFile)
            text = reader.ReadToEnd()
        End Using

        Return Regex.Replace(text, "##(\w+)##", AddressOf replaceVariable)
    End Function

    Private Function replaceVariable(ByVal found As Match) As String
        Dim name As String = found.Groups(1).Value
        If m_variables Is Nothing OrElse Not m_variables.ContainsKey(name) Then
            Return found.Value
        End If
        Return Convert.ToString(m_variables(name))
    End Function

End Class
