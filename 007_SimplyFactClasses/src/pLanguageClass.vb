''' <summary>
''' Holds one translation pair: the original text used as the lookup key and its translated text.
''' pLanguageFile builds these from file lines and matches entries by their original text.
''' </summary>
Public Class pLanguageClass

    ' ****** Declaration of needed variables ****** '
    Private mOriginalTxt As String
    Private mTranslatedTxt As String

    ' *** Properties *** '
    ' For output
    Public ReadOnly Property Originaltxt() As String
        Get
            Return mOriginalTxt
        End Get
    End Property

    Public ReadOnly Property TranslatedTxt() As String
        Get
            Return mTranslatedTxt
        End Get
    End Property

    ' *** Constructors *** '
    Public Sub New(ByVal origTxt As String)
        ' With this constructor TranslatedTxt stays Nothing until nothing else sets it, since no
        ' setter exists.
        mOriginalTxt = origTxt
    End Sub

    ' *** Constructors *** '
    Public Sub New(ByVal origTxt As String, ByVal tranTxt As String)
        mOriginalTxt = origTxt
        mTranslatedTxt = tranTxt
    End Sub

End Class
