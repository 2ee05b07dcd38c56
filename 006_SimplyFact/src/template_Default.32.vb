Imports SimplyFact.InternetTime
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Imaging
Imports system.Globalization
Partial Public Class template_Default


    Private Function generateWorkficheDoc_Template_1(whichDoc As Document) As Document

    End Function
    Private Function generateWorkficheDoc_Template_2(whichDoc As Document) As Document

    End Function
    Private Function generateWorkficheDoc_Template_3(whichDoc As Document) As Document

    End Function

    ''' <summary>
    ''' Converts an amount by dividing by the currency rate. With delimiter 0 the result is rounded
    ''' to a whole number; any other value gives two decimals.
    ''' </summary>
    Private Function returnToCurrencyDbl(ByVal inputValue As Double, ByVal delimiter As Integer) As String

        ' Example: 100 at a rate of 2 gives 50. A rate of zero gives Infinity or NaN rather than
        ' an exception.
        Dim _value As Double = inputValue / m_myFactObject.currency.theValue
        Dim _total As String

        If delimiter = 0 Then

            ' Math.Round rounds halves to even by default, so 2.5 becomes 2 and 3.5 becomes 4.
            _value = Math.Round(_value)

            _total = _value.ToString

        Else

            ' "F" gives two decimals with the UI culture's separator, so 50 shows as "50.00" or
            ' "50,00".
            _total = _value.ToString("F", System.Globalization.CultureInfo.CurrentUICulture)

        End If

        Return _total

    End Function

    ''' <summary>
    ''' Incoming, outgoing and any unlisted type all use the invoice font.
    ''' </summary>
    Private Sub setMyCss(ByVal whichDocType As typeOfDoc)

        Select Case whichDocType

            Case typeOfDoc.incoming

                m_Css = New css_general(My.Settings.InvoicesStylesFont)

            Case typeOfDoc.outgoing

                m_Css = New css_general(My.Settings.InvoicesStylesFont)

            Case typeOfDoc.offert

                m_Css = New css_general(My.Settings.myStyleFontOffert)

            Case typeOfDoc.order

                m_Css = New css_general(My.Settings.myStyleFontOrder)

            Case typeOfDoc.deliverynote


                m_Css = New css_general(My.Settings.myStyleFontDelNote)

            Case typeOfDoc.creditnote

                m_Css = New css_general(My.Settings.myStyleFontCreditNote)

            Case typeOfDoc.workfiche

                m_Css = New css_general(My.Settings.myStyleFontWorkfiche)

            Case Else


                m_Css = New css_general(My.Settings.InvoicesStylesFont)

        End Select


    End Sub

End Class
