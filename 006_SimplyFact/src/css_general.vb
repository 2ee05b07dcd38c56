' Builds iTextSharp Font objects for PDF text at fixed point sizes, all in one chosen family
' except a set of fixed-width styles that always use Courier, and hands them out through read-only
' properties. The string constructor first checks the requested name against the installed Windows
' font families. That check also registers the .ttf files in the Windows fonts folder with
' FontFactory, so GetFont can resolve the family by name. It then fills every style from that
' family, or from Times when the name is not found. The parameterless constructor only loads the
' family list and registers the font files.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Text
Imports System.IO


Public Class css_general
    ''---- Page config -----

    Private m_fontfamily As String
    ''' <summary>
    ''' Installed Windows font families. A new list replaces this field on each getAllFonts or
    ''' getAllSimplyFonts call, and it stays Nothing until one of them runs.
    ''' </summary>
    Private m_availableFonts As List(Of System.Drawing.FontFamily)

#Region "p_variables"

    ''' <summary>
    ''' One font per text style. The style selectors are the only code that assigns these fields, so
    ''' after the parameterless constructor every one of them is Nothing.
    ''' </summary>
    Private p_tSmall As iTextSharp.text.Font
    Private p_tSmallBold As iTextSharp.text.Font
    Private p_tMedium As iTextSharp.text.Font
    Private p_tMediumBold As iTextSharp.text.Font
    Private p_tBig As iTextSharp.text.Font
    Private p_tBigBold As iTextSharp.text.Font
    Private p_tLine As iTextSharp.text.Font
    Private p_tLineBold As iTextSharp.text.Font

    ' ''' FIXED letters
    Private p_tLineFix As iTextSharp.text.Font
    Private p_tLineFixBold As iTextSharp.text.Font
    Private p_tLineFixSmall As iTextSharp.text.Font
    Private p_ftSmall As iTextSharp.text.Font
    Private p_ftHalf4Small As iTextSharp.text.Font
    Private p_ftHalf5Small As iTextSharp.text.Font
    Private p_ftHalf6Small As iTextSharp.text.Font
    Private p_ftHalf7Small As iTextSharp.text.Font
    Private p_ftMedium As iTextSharp.text.Font
    Private p_ftMediumBigSpaced As iTextSharp.text.Font
    Private p_ftBig As iTextSharp.text.Font
    Private p_tExtraBig As iTextSharp.text.Font
    Private p_tExtraBigBold As iTextSharp.text.Font
    Private p_tExtraBigWhite As iTextSharp.text.Font
    Private p_tSmallGrey As iTextSharp.text.Font
    Private p_tBigBackgroundGrey As iTextSharp.text.Font
    Private p_tTiny As iTextSharp.text.Font
    Private p_tTen As iTextSharp.text.Font
    Private p_tTenBold As iTextSharp.text.Font
    Private p_tEleven As iTextSharp.text.Font
    Private p_tElevenBold As iTextSharp.text.Font
    Private p_tTwelve As iTextSharp.text.Font
    Private p_tTwelveBold As iTextSharp.text.Font
    Private p_tThirteen As iTextSharp.text.Font
    Private p_tThirteenBold As iTextSharp.text.Font
    Private p_tFourteen As iTextSharp.text.Font
    Private p_tFourteenBold As iTextSharp.text.Font
    Private p_tFifteen As iTextSharp.text.Font
    Private p_tFifteenBold As iTextSharp.text.Font
    Private p_tSixteen As iTextSharp.text.Font
    Private p_tSixteenBold As iTextSharp.text.Font

#End Region


#Region "accessors"
    ''' <summary>
    ''' The family actually used: the requested name, or Times when the lookup failed. It is Nothing
    ''' after the parameterless constructor.
    ''' </summary>
    Public ReadOnly Property fontfamily() As String
        Get
            Return m_fontfamily
        End Get
    End Property
    ''' <summary>
    ''' 4 pt and white, the only proportional style below 8 pt.
    ''' </summary>
    Public ReadOnly Property tTiny() As iTextSharp.text.Font
        Get
            Return p_tTiny
        End Get
    End Property

    Public ReadOnly Property tSmall() As iTextSharp.text.Font
        Get
            Return p_tSmall
        End Get
    End Property
    Public ReadOnly Property tSmallGrey() As iTextSharp.text.Font
        Get
            Return p_tSmallGrey
        End Get
    End Property
    Public ReadOnly Property tBigBackgroundGrey() As iTextSharp.text.Font
        Get
            Return p_tBigBackgroundGrey
        End Get
    End Property
    Public ReadOnly Property tSmallBold() As iTextSharp.text.Font
        Get
            Return p_tSmallBold
        End Get
    End Property
    Public ReadOnly Property tMedium() As iTextSharp.text.Font
        Get
            Return p_tMedium
        End Get
    End Property
    Public ReadOnly Property tMediumBold() As iTextSharp.text.Font
        Get
            Return p_tMediumBold
        End Get
    End Property
    ''' <summary>
    ''' Same 12 pt as tTwelve. The two are separate Font objects built from identical arguments.
    ''' </summary>
    Public ReadOnly Property tBig() As iTextSharp.text.Font
        Get
            Return p_tBig
        End Get
    End Property
    Public ReadOnly Property tBigBold() As iTextSharp.text.Font
        Get
            Return p_tBigBold
        End Get
    End Property
    Public ReadOnly Property tExtraBig() As iTextSharp.text.Font
        Get
            Return p_tExtraBig
        End Get
    End Property
    Public ReadOnly Property tExtraBigBold() As iTextSharp.text.Font
        Get
            Return p_tExtraBigBold
        End Get
    End Property
    ''' <summary>
    ''' 20 pt in white, so it is larger than the 18 pt of tExtraBig and tExtraBigBold.
    ''' </summary>
    Public ReadOnly Property tExtraBigWhite() As iTextSharp.text.Font
        Get
            Return p_tExtraBigWhite
        End Get
    End Property
    Public ReadOnly Property tLine() As iTextSharp.text.Font
        Get
            Return p_tLine
        End Get
    End Property
    Public ReadOnly Property tLineBold() As iTextSharp.text.Font
        Get
            Return p_tLineBold
        End Get
    End Property

    ''' <summary>
    ''' Always Courier, whatever family was chosen, like every tLineFix and ft property.
    ''' </summary>
    Public ReadOnly Property tLineFix() As iTextSharp.text.Font
        Get
            Return p_tLineFix
        End Get
    End Property
    Public ReadOnly Property tLineFixBold() As iTextSharp.text.Font
        Get
            Return p_tLineFixBold
        End Get
    End Property
    Public ReadOnly Property tLineFixSmall() As iTextSharp.text.Font
        Get
            Return p_tLineFixSmall
        End Get
    End Property
    Public ReadOnly Property ftSmall() As iTextSharp.text.Font
        Get
            Return p_ftSmall
        End Get
    End Property
    Public ReadOnly Property ftHalf4Small() As iTextSharp.text.Font
        Get
            Return p_ftHalf4Small
        End Get
    End Property
    Public ReadOnly Property ftHalf5Small() As iTextSharp.text.Font
        Get
            Return p_ftHalf5Small
        End Get
    End Property
    Public ReadOnly Property ftHalf6Small() As iTextSharp.text.Font
        Get
            Return p_ftHalf6Small
        End Get
    End Property
    Public ReadOnly Property ftHalf7Small() As iTextSharp.text.Font
        Get
            Return p_ftHalf7Small
        End Get
    End Property
    Public ReadOnly Property ftMedium() As iTextSharp.text.Font
        Get
            Return p_ftMedium
        End Get
    End Property
    ''' <summary>
    ''' Built exactly like ftMedium (Courier 11 pt); no extra spacing is set on it here.
    ''' </summary>
    Public ReadOnly Property ftMediumBigSpaced() As iTextSharp.text.Font
        Get
            Return p_ftMediumBigSpaced
        End Get
    End Property
    Public ReadOnly Property ftBig() As iTextSharp.text.Font
        Get
            Return p_ftBig
        End Get
    End Property

    ''' <summary>
    ''' Returns the field itself rather than a copy. A caller that holds it keeps the old list after
    ''' a later getAllFonts call replaces the field.
    ''' </summary>
    Public ReadOnly Property availableFonts() As List(Of System.Drawing.FontFamily)
        Get

            Return m_availableFonts

        End Get
    End Property
    Public ReadOnly Property tTen() As iTextSharp.text.Font
        Get
            Return p_tTen
        End Get
    End Property
    Public ReadOnly Property tTenBold() As iTextSharp.text.Font
        Get
            Return p_tTenBold
        End Get
    End Property
    Public ReadOnly Property tEleven() As iTextSharp.text.Font
        Get
            Return p_tEleven
        End Get
    End Property
    Public ReadOnly Property tElevenBold() As iTextSharp.text.Font
        Get
            Return p_tElevenBold
        End Get
    End Property
    Public ReadOnly Property tTwelve() As iTextSharp.text.Font
        Get
            Return p_tTwelve
        End Get
    End Property
    Public ReadOnly Property tTwelveBold() As iTextSharp.text.Font
        Get
            Return p_tTwelveBold
        End Get
    End Property
    Public ReadOnly Property tThirteen() As iTextSharp.text.Font
        Get
            Return p_tThirteen
        End Get
    End Property
    Public ReadOnly Property tThirteenBold() As iTextSharp.text.Font
        Get
            Return p_tThirteenBold
        End Get
    End Property
    Public ReadOnly Property tFourteen() As iTextSharp.text.Font
        Get
            Return p_tFourteen
        End Get
    End Property
    Public ReadOnly Property tFourteenBold() As iTextSharp.text.Font
        Get
            Return p_tFourteenBold
        End Get
    End Property
    Public ReadOnly Property tFifteen() As iTextSharp.text.Font
        Get
            Return p_tFifteen
        End Get
    End Property
    Public ReadOnly Property tFifteenBold() As iTextSharp.text.Font
        Get
            Return p_tFifteenBold
        End Get
    End Property
    Public ReadOnly Property tSixteen() As iTextSharp.text.Font
        Get
            Return p_tSixteen
        End Get
    End Property
    Public ReadOnly Property tSixteenBold() As iTextSharp.text.Font
        Get
            Return p_tSixteenBold
        End Get
    End Property
#End Region

#Region "constructeur"
    '-----------------
    ' CONSTRUCTEUR
    '----------------
    Public Sub New()

        ' Any exception from reading the installed fonts or the fonts folder becomes a message
        ' box. The object is still created, with its style fonts unassigned.
        Try

            getAllFonts()

        Catch ex As Exception

            MessageBox.Show("Unable to initiate fonts library", "Fonts issue")

        End Try

    End Sub
    ''' <summary>
    ''' Example: New("Arial") on a machine with Arial installed fills every proportional style from
    ''' Arial, so tTen is Arial 10 pt. New("NoSuchFace") falls back to Times, and fontfamily then
    ''' reports Times.
    ''' </summary>
    Public Sub New(ByVal whichFontfamily As String)
        ' This check must run before any style is built. It calls getAllFonts, which registers the
        ' fonts folder's .ttf files with FontFactory, so GetFont can later find the chosen family
        ' by name.
        If Me.isFontLocalExisting(whichFontfamily) = False Then
            ' Reached both when the name is not installed and when the lookup threw an exception.
            declareDefaultStyle("Times")
        Else
            declareStyle(whichFontfamily)
        End If

    End Sub
#End Region
    ''' <summary>
    ''' Records the family before building, because styles_font_selector reads m_fontfamily for
    ''' every proportional style.
    ''' </summary>
    Private Sub declareStyle(ByVal whichFontFamily As String)
        m_fontfamily = whichFontFamily
        styles_font_selector()
    End Sub
    ''' <summary>
    ''' Used for the fallback only. The selector it calls writes Times in directly, so m_fontfamily
    ''' here just reports the name.
    ''' </summary>
    Private Sub declareDefaultStyle(ByVal whichFontFamily As String)
        m_fontfamily = whichFontFamily
        styles_font_default_selector()
    End Sub
    ''' <summary>
    ''' Builds every style field from m_fontfamily, except the fixed-width ones, which always use
    ''' Courier. When the third argument is a BaseColor it sets the colour; when it is Font.BOLD it
    ''' sets the bold style.
    ''' </summary>
    Private Sub styles_font_selector()

        'font style For our table (bold)
        p_tTiny = FontFactory.GetFont(m_fontfamily, 4, iTextSharp.text.BaseColor.WHITE)
        p_tSmall = FontFactory.GetFont(m_fontfamily, 8)
        p_tSmallBold = FontFactory.GetFont(m_fontfamily, 8, iTextSharp.text.Font.BOLD)
        p_tMedium = FontFactory.GetFont(m_fontfamily, 9)
        p_tMediumBold = FontFactory.GetFont(m_fontfamily, 9, iTextSharp.text.Font.BOLD)
        p_tTen = FontFactory.GetFont(m_fontfamily, 10)
        p_tTenBold = FontFactory.GetFont(m_fontfamily, 10, iTextSharp.text.Font.BOLD)
        p_tEleven = FontFactory.GetFont(m_fontfamily, 11)
        p_tElevenBold = FontFactory.GetFont(m_fontfamily, 11, iTextSharp.text.Font.BOLD)
        p_tTwelve = FontFactory.GetFont(m_fontfamily, 12)
        p_tTwelveBold = FontFactory.GetFont(m_fontfamily, 12, iTextSharp.text.Font.BOLD)
        p_tThirteen = FontFactory.GetFont(m_fontfamily, 13)
        p_tThirteenBold = FontFactory.GetFont(m_fontfamily, 13, iTextSharp.text.Font.BOLD)
        p_tFourteen = FontFactory.GetFont(m_fontfamily, 14)
        p_tFourteenBold = FontFactory.GetFont(m_fontfamily, 14, iTextSharp.text.Font.BOLD)
        p_tFifteen = FontFactory.GetFont(m_fontfamily, 15)
        p_tFifteenBold = FontFactory.GetFont(m_fontfamily, 15, iTextSharp.text.Font.BOLD)
        p_tSixteen = FontFactory.GetFont(m_fontfamily, 16)
        p_tSixteenBold = FontFactory.GetFont(m_fontfamily, 16, iTextSharp.text.Font.BOLD)
        ' tBig and tBigBold repeat the 12 pt of tTwelve and tTwelveBold.
        p_tBig = FontFactory.GetFont(m_fontfamily, 12)
        p_tBigBold = FontFactory.GetFont(m_fontfamily, 12, iTextSharp.text.Font.BOLD)
        p_tLine = FontFactory.GetFont(m_fontfamily, 20)
        p_tLineBold = FontFactory.GetFont(m_fontfamily, 20, iTextSharp.text.Font.BOLD)

        'FIX letters font
        p_tLineFix = FontFactory.GetFont("Courier", 20)
        ' Bold comes from the Courier-Bold family name here, not from the BOLD style flag used for
        ' the proportional fonts.
        p_tLineFixBold = FontFactory.GetFont("Courier-Bold", 20)
        p_tLineFixSmall = FontFactory.GetFont("Courier", 8)

        ' Half4 to Half7 give Courier at 4, 5, 6 and 7 pt, stepping down below ftSmall at 8 pt.
        p_ftHalf4Small = FontFactory.GetFont("Courier", 4)
        p_ftHalf5Small = FontFactory.GetFont("Courier", 5)
        p_ftHalf6Small = FontFactory.GetFont("Courier", 6)
        p_ftHalf7Small = FontFactory.GetFont("Courier", 7)
        p_ftSmall = FontFactory.GetFont("Courier", 8)
        p_ftMedium = FontFactory.GetFont("Courier", 11)
        p_ftMediumBigSpaced = FontFactory.GetFont("Courier", 11)
        p_ftBig = FontFactory.GetFont("Courier", 12)

        ' These sizes sit outside the 8 to 16 pt ladder: 18 pt plain and bold, 20 pt white, 10 pt
        ' grey and 32 pt light grey.
        p_tExtraBig = FontFactory.GetFont(m_fontfamily, 18)
        p_tExtraBigBold = FontFactory.GetFont(m_fontfamily, 18, iTextSharp.text.Font.BOLD)
        p_tExtraBigWhite = FontFactory.GetFont(m_fontfamily, 20, iTextSharp.text.BaseColor.WHITE)
        p_tSmallGrey = FontFactory.GetFont(m_fontfamily, 10, iTextSharp.text.BaseColor.GRAY)
        p_tBigBackgroundGrey = FontFactory.GetFont(m_fontfamily, 32, iTextSharp.text.BaseColor.LightGray)

    End Sub

    ''' <summary>
    ''' Mirrors styles_font_selector line for line with Times written in, giving the same sizes,
    ''' colours and Courier styles. A size or colour changed in one selector must also be changed in
    ''' the other, or fallback documents will look different.
    ''' </summary>
    Private Sub styles_font_default_selector()

        'font style For our table (bold)

        p_tTiny = FontFactory.GetFont("Times", 4, iTextSharp.text.BaseColor.WHITE)
        p_tSmall = FontFactory.GetFont("Times", 8)
        p_tSmallBold = FontFactory.GetFont("Times", 8, iTextSharp.text.Font.BOLD)
        p_tMedium = FontFactory.GetFont("Times", 9)
        p_tMediumBold = FontFactory.GetFont("Times", 9, iTextSharp.text.Font.BOLD)
        p_tTen = FontFactory.GetFont("Times", 10)
        p_tTenBold = FontFactory.GetFont("Times", 10, iTextSharp.text.Font.BOLD)
        p_tEleven = FontFactory.GetFont("Times", 11)
        p_tElevenBold = FontFactory.GetFont("Times", 11, iTextSharp.text.Font.BOLD)
        p_tTwelve = FontFactory.GetFont("Times", 12)
        p_tTwelveBold = FontFactory.GetFont("Times", 12, iTextSharp.text.Font.BOLD)
        p_tThirteen = FontFactory.GetFont("Times", 13)
        p_tThirteenBold = FontFactory.GetFont("Times", 13, iTextSharp.text.Font.BOLD)
        p_tFourteen = FontFactory.GetFont("Times", 14)
        p_tFourteenBold = FontFactory.GetFont("Times", 14, iTextSharp.text.Font.BOLD)
        p_tFifteen = FontFactory.GetFont("Times", 15)
        p_tFifteenBold = FontFactory.GetFont("Times", 15, iTextSharp.text.Font.BOLD)
        p_tSixteen = FontFactory.GetFont("Times", 16)
        p_tSixteenBold = FontFactory.GetFont("Times", 16, iTextSharp.text.Font.BOLD)
        p_tBig = FontFactory.GetFont("Times", 12)
        p_tBigBold = FontFactory.GetFont("Times", 12, iTextSharp.text.Font.BOLD)
        p_tLine = FontFactory.GetFont("Times", 20)
        p_tLineBold = FontFactory.GetFont("Times", 20, iTextSharp.text.Font.BOLD)

        'FIX letters font
        p_tLineFix = FontFactory.GetFont("Courier", 20)
        p_tLineFixBold = FontFactory.GetFont("Courier-Bold", 20)
        p_tLineFixSmall = FontFactory.GetFont("Courier", 8)

        p_ftHalf4Small = FontFactory.GetFont("Courier", 4)
        p_ftHalf5Small = FontFactory.GetFont("Courier", 5)
        p_ftHalf6Small = FontFactory.GetFont("Courier", 6)
        p_ftHalf7Small = FontFactory.GetFont("Courier", 7)
        p_ftSmall = FontFactory.GetFont("Courier", 8)
        p_ftMedium = FontFactory.GetFont("Courier", 11)
        p_ftMediumBigSpaced = FontFactory.GetFont("Courier", 11)
        p_ftBig = FontFactory.GetFont("Courier", 12)


        p_tExtraBig = FontFactory.GetFont("Times", 18)
        p_tExtraBigBold = FontFactory.GetFont("Times", 18, iTextSharp.text.Font.BOLD)
        p_tExtraBigWhite = FontFactory.GetFont("Times", 20, iTextSharp.text.BaseColor.WHITE)
        p_tSmallGrey = FontFactory.GetFont("Times", 10, iTextSharp.text.BaseColor.GRAY)
        p_tBigBackgroundGrey = FontFactory.GetFont("Times", 32, iTextSharp.text.BaseColor.LightGray)

    End Sub

    ''' <summary>
    ''' Overwrites only the eight small, medium, big and line fields, plain and bold, with Times.
    ''' Bold comes from the Times-Bold family name, and every other field keeps its previous value.
    ''' </summary>
    Private Sub styles_times_selector()
        'font style For our table (bold)
        p_tSmall = FontFactory.GetFont("Times", 8)
        p_tSmallBold = FontFactory.GetFont("Times-Bold", 8)

        p_tMedium = FontFactory.GetFont("Times", 9)
        p_tMediumBold = FontFactory.GetFont("Times-Bold", 9)

        p_tBig = FontFactory.GetFont("Times", 12)
        p_tBigBold = FontFactory.GetFont("Times-Bold", 12)

        p_tLine = FontFactory.GetFont("Times", 20)
        p_tLineBold = FontFactory.GetFont("Times-Bold", 20)
    End Sub
    ''' <summary>
    ''' Same eight fields as the Times variant, using Courier and Courier-Bold; the remaining fields
    ''' are left as they were.
    ''' </summary>
    Private Sub styles_courier_selector()
        'font style For our table (bold)
        p_tSmall = FontFactory.GetFont("Courier", 8)
        p_tSmallBold = FontFactory.GetFont("Courier-Bold", 8)

        p_tMedium = FontFactory.GetFont("Courier", 9)
        p_tMediumBold = FontFactory.GetFont("Courier-Bold", 9)

        p_tBig = FontFactory.GetFont("Courier", 12)
        p_tBigBold = FontFactory.GetFont("Courier-Bold", 12)

        p_tLine = FontFactory.GetFont("Courier", 20)
        p_tLineBold = FontFactory.GetFont("Courier-Bold", 20)
    End Sub
    ''' <summary>
    ''' Same eight fields again with Helvetica and Helvetica-Bold; no other field is touched.
    ''' </summary>
    Private Sub styles_helvetica_selector()
        'font style For our table (bold)
        p_tSmall = FontFactory.GetFont("Helvetica", 8)
        p_tSmallBold = FontFactory.GetFont("Helvetica-Bold", 8)

        p_tMedium = FontFactory.GetFont("Helvetica", 9)
        p_tMediumBold = FontFactory.GetFont("Helvetica-Bold", 9)

        p_tBig = FontFactory.GetFont("Helvetica", 12)
        p_tBigBold = FontFactory.GetFont("Helvetica-Bold", 12)

        p_tLine = FontFactory.GetFont("Helvetica", 20)
        p_tLineBold = FontFactory.GetFont("Helvetica-Bold", 20)
    End Sub
    ''' <summary>
    ''' Lists the installed families, then registers each .ttf file in the Windows fonts folder with
    ''' FontFactory, so iTextSharp can load those faces by family name.
    ''' </summary>
    Public Sub getAllFonts()
        Dim Fonts As InstalledFontCollection = New InstalledFontCollection
        Dim FontFamilies() As System.Drawing.FontFamily = Fonts.Families
        Fonts.Dispose()
        ' A fresh list is made on each call, so calling this repeatedly never piles up duplicate
        ' families.
        m_availableFonts = New List(Of System.Drawing.FontFamily)
        For Each efont As System.Drawing.FontFamily In FontFamilies
            m_availableFonts.Add(efont)
        Next

        ' The path is the FONTS folder under the directory named by the WINDIR environment
        ' variable.
        Dim fontsFolder As String = System.Environment.GetEnvironmentVariable("WINDIR") & "\FONTS\"
        Try
        Catch ex As Exception

        End Try

        Dim dir As DirectoryInfo = New DirectoryInfo(fontsFolder)
        ' Only .ttf files are picked up; other font file types in the folder are not registered
        ' here. If the folder is missing, this line throws after the family list has already been
        ' filled.
        Dim fonts_ttf() As System.IO.FileInfo = dir.GetFiles("*.ttf")

        For Each eFile As System.IO.FileInfo In fonts_ttf
            ' Each file gets its own Try, so one unreadable font does not stop the rest from being
            ' registered. Failures are dropped silently.
            Try
                FontFactory.Register(eFile.FullName)
            Catch ex As Exception

            End Try

        Next
    End Sub
    ''' <summary>
    ''' Builds the same family list as getAllFonts, but registers the whole fonts folder in one
    ''' RegisterDirectory call, with subfolders included through the True argument. A failure is
    ''' shown in a message box with the exception text instead of being ignored.
    ''' </summary>
    Public Sub getAllSimplyFonts()
        Dim Fonts As InstalledFontCollection = New InstalledFontCollection
        Dim FontFamilies() As System.Drawing.FontFamily = Fonts.Families
        Fonts.Dispose()
        m_availableFonts = New List(Of System.Drawing.FontFamily)
        For Each efont As System.Drawing.FontFamily In FontFamilies
            m_availableFonts.Add(efont)
        Next
        Dim fontsFolder As String = System.Environment.GetEnvironmentVariable("WINDIR") & "\FONTS\"
        Try
            FontFactory.RegisterDirectory(fontsFolder, True)
        Catch ex As Exception
            MessageBox.Show("Unable to register windows fonts :" & ex.Message & vbNewLine & ex.ToString, "Font error")

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the list and re-registers the fonts on every call, then looks for a family whose
    ''' Name equals the argument. Any exception along the way counts as not found.
    ''' </summary>
    Private Function isFontLocalExisting(whichFontName As String) As Boolean
        Try
            getAllFonts()
            For Each efont As System.Drawing.FontFamily In m_availableFonts
                ' The match is against System.Drawing's family name, so the argument must be
                ' spelled the way Windows lists the family.
                If efont.Name = whichFontName Then

                    Return True
                End If
            Next

        Catch ex As Exception
            Return False

        End Try
        Return False
    End Function


End Class
