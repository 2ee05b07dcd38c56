''' <summary>
''' Holds an original text and an optional translation, set only by the constructors and exposed as
''' read-only properties, so neither text changes after construction.
''' </summary>
Public Class languageClass

    Private mOriginalTxt As String
    Private mTranslatedTxt As String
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

    ''' <summary>
    ''' With only the original text, TranslatedTxt stays Nothing.
    ''' </summary>
    Public Sub New(ByVal origTxt As String)
        mOriginalTxt = origTxt
    End Sub
    ''' <summary>
    ''' Stores both arguments as given without checking them, so either text may be Nothing or
    ''' empty.
    ''' </summary>
    Public Sub New(ByVal origTxt As String, ByVal tranTxt As String)
        mOriginalTxt = origTxt
        mTranslatedTxt = tranTxt
    End Sub

End Class
