''' <summary>
''' Form that fills in and submits a company search page in its WebBrowser1 control. The constructor
''' keeps the optional name, postal code, VAT number, address and city, each defaulting to an empty
''' string that is written as-is into its field. On DocumentCompleted, once ReadyState is Complete
''' and i_crawl is still True, the handler scans every INPUT element, sets Value on those whose Name
''' matches one of five search-field names, then focuses and clicks the search button by its id.
''' Clearing i_crawl afterwards leaves the page loaded by that click untouched, so it is not
''' refilled and resubmitted.
''' </summary>
Public Class graydon

    Private m_name As String
    Private m_zip As String
    Private m_vat As String
    Private m_adres As String
    Private m_city As String

    Private i_crawl As Boolean = True
    Public Sub New(Optional ByVal v_name As String = "", Optional ByVal v_zip As String = "", Optional ByVal v_vat As String = "", Optional ByVal v_adres As String = "", Optional ByVal v_city As String = "")

        ' Dit aanroep is vereist voor de Windows Formulier-ontwerper.
        InitializeComponent()

        ' Initialiseren kunt u na de InitializeComponent()-aanroep.
        m_name = v_name
        m_zip = v_zip
        m_vat = v_vat
        m_adres = v_adres
        m_city = v_city

    End Sub

    Private Sub graydon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub webpage_loaded() Handles WebBrowser1.DocumentCompleted
        If WebBrowser1.ReadyState = WebBrowserReadyState.Complete AndAlso i_crawl Then

            ' The page is fully loaded if we get here

            Dim elemc As HtmlElementCollection

            elemc = WebBrowser1.Document.GetElementsByTagName("INPUT")
            ' Fill textboxes


                For Each ele2 As HtmlElement In elemc

                    If ele2.Name = "wccTblR:wccTblS:wucSrhCmp1:WucSearchCompaniesBE1:NAM" Then
                        ele2.SetAttribute("Value", m_name)
                    ElseIf ele2.Name = "wccTblR:wccTblS:wucSrhCmp1:WucSearchCompaniesBE1:PST" Then
                        ele2.SetAttribute("Value", m_zip)
                    ElseIf ele2.Name = "wccTblR:wccTblS:wucSrhCmp1:WucSearchCompaniesBE1:BTW" Then
                        ele2.SetAttribute("Value", m_vat)
                    ElseIf ele2.Name = "wccTblR:wccTblS:wucSrhCmp1:WucSearchCompaniesBE1:ADR" Then
                        ele2.SetAttribute("Value", m_adres)
                    ElseIf ele2.Name = "wccTblR:wccTblS:wucSrhCmp1:WucSearchCompaniesBE1:GEM" Then
                        ele2.SetAttribute("Value", m_city)
                    Else


                    End If


                Next

            ' Send the form
            WebBrowser1.Document.GetElementById("wccTblR_wccTblS_wucSrhCmp1_btnZoek").Focus()

                WebBrowser1.Document.GetElementById("wccTblR_wccTblS_wucSrhCmp1_btnZoek").InvokeMember("click")


            i_crawl = False
        End If
    End Sub

End Class
