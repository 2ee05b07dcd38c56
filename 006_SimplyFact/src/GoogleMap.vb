' Shows an address on a Google map embedded in the form's WebBrowser1. The constructor stores
' street, zip, city and country, and on Load buildGMapUrl escapes the non-empty parts into a maps
' query URL and passes it to urlHasChanged, which navigates the browser. Setting myUrl also
' navigates, but only when the new value differs from the stored one.
Imports System.Text

Public Class GoogleMap

    Dim m_myUrl As String
    Dim wStreet As String
    Dim wCity As String
    Dim wZip As String
    Dim wCountry As String

    Public Sub New(ByVal w_Street As String, ByVal w_Zip As String, ByVal w_City As String, ByVal w_Country As String)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        wStreet = w_Street
        wZip = w_Zip
        wCity = w_City
        wCountry = w_Country
    End Sub

    Private Sub GoogleMap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        buildGMapUrl()
    End Sub
    Public Property myUrl() As String

        Get
            Return Me.m_myUrl
        End Get
        Set(ByVal strVal As String)

            ' Navigation happens before the value is stored, so a string that New Uri rejects
            ' throws and leaves m_myUrl unchanged.
            If Me.m_myUrl = strVal Then

            Else
                Me.urlHasChanged(strVal)
            End If
            Me.m_myUrl = strVal
        End Set
    End Property

    Public Sub urlHasChanged(ByVal newUrl As String)

        ' event raised when Property changed
        WebBrowser1.Url = New Uri(newUrl)

    End Sub

    Public Sub buildGMapUrl()

        Dim myMapString As New StringBuilder

        myMapString.Append("http://maps.google.be/maps?q=")

        ' address if given
        Dim myAddr As String = String.Empty
        Dim myCity As String = String.Empty
        Dim myState As String = String.Empty
        Dim myZip As String = String.Empty

        ' VB string comparison treats Nothing as empty, so missing parts are skipped as well.
        ' Parts go in the order street, city, zip, country, and every part but the country is
        ' followed by ",+".
        If Me.wStreet <> String.Empty Then
            ' Example: "Main St 5" becomes "Main%20St%205", then "Main+St+5".
            myAddr = Uri.EscapeDataString(Me.wStreet).Replace("%20", "+")
            myMapString.Append(myAddr & ",+")
        End If

        If Me.wCity <> String.Empty Then

            myCity = Uri.EscapeDataString(Me.wCity).Replace("%20", "+")
            myMapString.Append(myCity & ",+")

        End If

        If Me.wZip <> String.Empty Then

            ' Spaces in the zip are not replaced with +, unlike the other parts.
            myZip = Uri.EscapeDataString(Me.wZip.ToString())
            myMapString.Append(myZip & ",+")

        End If

        If Me.wCountry <> String.Empty Then

            myState = Uri.EscapeDataString(Me.wCountry).Replace("%20", "+")
            myMapString.Append(myState)

        End If
        myMapString.Append("&output=embed")

        ' This navigates directly without going through the myUrl setter, so myUrl does not hold
        ' the built URL.
        Me.urlHasChanged(myMapString.ToString())


    End Sub
End Class
