Imports System.Text.RegularExpressions

''' <summary>
''' Shared helpers that turn database values into typed results, giving 0, False, an empty string or
''' Now for DBNull instead of an exception.
''' </summary>
Public Class mc_general

    ''' <summary>
    ''' VB's CType also parses strings using the current culture; anything it cannot convert, such
    ''' as "abc", returns 0D instead of throwing.
    ''' </summary>
    Public Shared Function mc_dec(ByVal o As Object) As Decimal
        If IsDBNull(o) Then : Return 0D
        Else
            Try
                Return CType(o, Decimal)
            Catch e As Exception
                Return 0D
            End Try
        End If
    End Function

    Public Shared Function mc_int(ByVal i As Object) As Integer
        If IsDBNull(i) Then : Return 0
        Else
            Try
                Return CType(i, Integer)
            Catch e As Exception
                Return 0
            End Try
        End If
    End Function

    Public Shared Function mc_str(ByVal s As Object) As String
        If IsDBNull(s) Then : Return String.Empty
        Else : Return CStr(s)
        End If
    End Function

    ''' <summary>
    ''' Unlike mc_dec and mc_int, mc_lng, mc_str and mc_bool have no Try, so a value that cannot be
    ''' converted throws.
    ''' </summary>
    Public Shared Function mc_lng(ByVal s As Object) As Long
        If IsDBNull(s) Then : Return 0
        Else : Return CLng(s)
        End If
    End Function

    Public Shared Function mc_date(ByVal s As Object) As DateTime
        ' A DBNull date becomes the current moment, not DateTime.MinValue.
        If IsDBNull(s) Then : Return Now
        Else : Return CDate(s)
        End If
    End Function

    Public Shared Function mc_dbl(ByVal i As Object) As Double
        If IsDBNull(i) Then : Return 0
        Else
            Try
                Return CType(i, Double)
            Catch e As Exception
                Return 0
            End Try
        End If
    End Function

    Public Shared Function mc_single(ByVal i As Object) As Single
        If IsDBNull(i) Then : Return 0
        Else
            Try
                Return CType(i, Single)
            Catch e As Exception
                Return 0
            End Try
        End If
    End Function


    Public Shared Function mc_bool(ByVal i As Object) As Boolean
        If IsDBNull(i) Then : Return False
        Else : Return CType(i, Boolean)
        End If
    End Function

    Public Shared Function mc_dateinterval(ByVal i As String) As cIntervalKind
        If IsDBNull(i) Then : Return New cIntervalKind("Day(s)")
        Else : Return New cIntervalKind(i)
        End If
    End Function


    Public Shared Function RemoveSpecialChars(ByVal whichString As String) As String
        Dim RuweTekst As String = whichString
        Dim returnString As String

        ' Only lowercase accented vowels are mapped. For example, "Café Noël!" becomes "Cafe Noel"
        ' once the last step removes "!", while "É" is removed outright.
        returnString = Regex.Replace(RuweTekst, "[éèë]", "e")
        returnString = Regex.Replace(returnString, "[áàä]", "a")
        returnString = Regex.Replace(returnString, "[íìï]", "i")
        returnString = Regex.Replace(returnString, "[úùü]", "u")
        returnString = Regex.Replace(returnString, "[óòö]", "o")
        ' The ",-@" inside the class is a range from comma to @, so digits, '-', '.', '/', ':',
        ' ';', '<', '=', '>' and '?' are kept along with the letters, space and '_'.
        returnString = Regex.Replace(returnString, "[^0-9a-zA-Z ,-@_.]", "")

        Return returnString
    End Function

    ''' <summary>
    ''' Checks the primary screen only; for example, 1366x768 against a minimum of 1280x800 gives
    ''' False because the height falls short.
    ''' </summary>
    Public Shared Function checkScreenResolution(ByVal minWidth As Integer, ByVal minHeight As Integer) As Boolean
        Dim iWidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Dim iHeight As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height

        If Not (iWidth >= minWidth AndAlso iHeight >= minHeight) Then
            Return False
        End If

        Return True
    End Function

End Class
