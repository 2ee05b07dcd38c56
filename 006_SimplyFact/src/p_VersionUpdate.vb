''' <summary>
''' Dialog that shows the version a user upgraded from next to the new one, and fills a rich text
''' box with the release notes the user has not yet seen. The constructor stores both versions, and
''' the Load handler copies them into the text boxes and picks the notes builder for the new
''' version. Each builder writes its own block and then calls the builder for the version just below
''' it, unless that lower version is the old one. The text therefore runs newest first and stops at
''' the user's old version. The OK button closes the dialog with an OK result.
''' </summary>
Public Class p_VersionUpdate
    ''' <summary>
    ''' Version the user comes from. Each notes builder compares it, by plain string equality, with
    ''' the version just below its own to decide whether to go further down the chain.
    ''' </summary>
    Private m_oldVersion As String
    ''' <summary>
    ''' Version being introduced. It is read only at load, to fill its text box and to choose which
    ''' builder starts the chain.
    ''' </summary>
    Private m_newVersion As String

#Region "Init"

    ''' <summary>
    ''' Both values are stored before InitializeComponent runs. Nothing reads them until the Load
    ''' event, so they must be supplied here rather than set afterwards.
    ''' </summary>
    Public Sub New(ByVal oldVersion As String, ByVal newVersion As String)
        m_oldVersion = oldVersion
        m_newVersion = newVersion

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The notes box is filled only in this handler. Changing the fields after the form has loaded
    ''' would not refresh the display.
    ''' </summary>
    Private Sub p_VersionUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OrigVersion_tb.Text = m_oldVersion
        NewVersion_tb.Text = m_newVersion
        setUpdateText(m_newVersion)
    End Sub

    ''' <summary>
    ''' Maps an exact version string to the builder that starts the chain. Example: new "1.0.9" with
    ''' old "1.0.7" calls set109, which appends set108. set108 sees the old version "1.0.7" and
    ''' stops, so the box shows the 1.0.9 block and then the 1.0.8 block.
    ''' </summary>
    Private Sub setUpdateText(ByVal whichVersion As String)
        Select Case whichVersion
            Case "1.0.1"
                RichTextBox1.Text = set101()
            Case "1.0.2"
                RichTextBox1.Text = set102()
            Case "1.0.3"
                RichTextBox1.Text = set103()
            Case "1.0.4"
                RichTextBox1.Text = set104()
            Case "1.0.5"
                RichTextBox1.Text = set105()
            Case "1.0.6"
                RichTextBox1.Text = set106()
            Case "1.0.7"
                RichTextBox1.Text = set107()
            Case "1.0.8"
                RichTextBox1.Text = set108()
            Case "1.0.9"
                RichTextBox1.Text = set109()
            Case "1.5.0"
                RichTextBox1.Text = set150()
            ' Any other new version string, including one with extra spaces or a different format,
            ' matches nothing. The notes box then keeps whatever text the designer gave it.
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Bottom of the chain: it appends nothing older. A chain whose stop test never matches runs
    ''' all the way down to here and shows every block. This happens, for example, when the old
    ''' version equals the new one or is not among the compared values.
    ''' </summary>
    Private Function set101() As String
        ' Each builder uses its own StringBuilder and returns a finished string. The caller
        ' appends that string, so nesting is at most ten calls deep, one per listed version.
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.1")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append("*** Please refer to UpdateInfo.txt, located in your program folder ***")
        sb.AppendLine()

        ' Every block ends with a separator line and a blank line. Appended blocks therefore stay
        ' visually apart without the caller adding anything.
        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        Return sb.ToString
    End Function

    Private Function set102() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.2")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append("*** Please refer to UpdateInfo.txt, located in your program folder ***")
        sb.AppendLine()

        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' A user coming from 1.0.1 already has those notes, so the chain ends with this block.
        If Not m_oldVersion = "1.0.1" Then
            sb.Append(set101)
        End If

        Return sb.ToString
    End Function

    Private Function set103() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.3, release 16 AUG 2009")
        sb.AppendLine()
        sb.AppendLine()

        ' The embedded line break plus leading spaces puts the continuation on its own line,
        ' indented under the same bullet.
        sb.Append(" - Calculation of totals is now handled by clicking a button to improve load time of current outgoing invoices view." & vbCrLf & "    Calculation is also performed by a seperate thread.")
        sb.AppendLine()

        sb.Append(" - Current outgoing invoices view will select current bookyear as default filter (if bookyear present) to improve load time.")
        sb.AppendLine()

        sb.Append(" - Improved handling time when selecting existing product")
        sb.AppendLine()

        sb.Append(" - This message has been added :)")
        sb.AppendLine()

        sb.Append(" - New view added (SoldView, sql update nr 8)")
        sb.AppendLine()

        sb.Append(" - Admin function added: clean up auto-generated but unused products (Clean up old subscription data)")
        sb.AppendLine()

        sb.Append(" - Admin function added: complete creditnote products view")
        sb.AppendLine()

        sb.Append(" - StockView has been changed - view & load time improved, seperated into Products view and Incoming products view")
        sb.AppendLine()

        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' Same stop rule one step lower: coming from 1.0.2, nothing older than this block is
        ' added.
        If Not m_oldVersion = "1.0.2" Then
            sb.Append(set102)
        End If

        Return sb.ToString
    End Function

    Private Function set104() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.4")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append("*** Please refer to UpdateInfo.txt, located in your program folder ***")
        sb.AppendLine()

        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' Coming from 1.0.3 ends the chain here. Any other old version continues into the 1.0.3
        ' notes and possibly further.
        If Not m_oldVersion = "1.0.3" Then
            sb.Append(set103)
        End If

        Return sb.ToString
    End Function

    Private Function set105() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.5, release 31 AUG 2009")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append(" - Sql treatment has been improved on several points")
        sb.AppendLine()

        sb.Append(" - Sample data can now be removed at first launch. This will erase ALL existing data. This function is available to admins as well")
        sb.AppendLine()

        sb.Append(" - Auto check on overdue invoices, option to auto-open relevant reminder forms")
        sb.AppendLine()

        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' Stops at this block for users who had 1.0.4. Otherwise the 1.0.4 block, which only
        ' points to the text file, follows.
        If Not m_oldVersion = "1.0.4" Then
            sb.Append(set104)
        End If

        Return sb.ToString
    End Function

    Private Function set106() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.6, release 20 OKT 2009")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append(" - fixed small bug at generating invoices from subscriptions: duty-free marked subscriptions now generate duty-free invoices as well")
        sb.AppendLine()

        sb.Append(" - quickfix concerning too small decimals behind comma when using certain out prices")
        sb.AppendLine()

        sb.Append(" - new templates added for outgoing invoices: template custom_3 (including VAT and warranty) and default_1 (incl VAT)")
        sb.AppendLine()

        sb.Append(" - Changed sold items at customer details")
        sb.AppendLine()

        sb.Append(" - Added invoice details at customer details")
        sb.AppendLine()

        sb.Append(" - Template examples including option to write own comment made available for: out & incoming invoices, credit notes, offerts and orders")
        sb.AppendLine()

        sb.Append(" - Some template detials are changed (f.e. made prices installed windows culture depandant)")
        sb.AppendLine()

        sb.Append(" - added new outgoing invoice template (subscriptions_1), made for use with subscriptions, hides the s/n")
        sb.AppendLine()

        sb.Append(" - When mailing an invoice, data is gathered directly from database instead of view, to avoid using old data")
        sb.AppendLine()

        sb.Append(" - New report added, grouped by payed/unpayed and invoice nr")
        sb.AppendLine()

        sb.Append(" - Re-design registration form")
        sb.AppendLine()

        sb.Append(" - Added possibility to view (possible) related incoming invoice in edit outgoing invoice, with one (or more) products selected")
        sb.AppendLine()

        sb.Append(" - improved report grouped by payed/unpayed and invoice nr, added different totals and layout difference")
        sb.AppendLine()

        sb.Append(" - new outgoing invoice template added, 'default_2', with remark between header and products")
        sb.AppendLine()

        sb.Append(" - template module installer added. From now, templates (currently only outgoing invoices and reminders) can be imported as seperate SimplyFact Template Packages( (.stp files). This opens the door to more custom and theme-based templates. This feature, if appreciated, will be extended to the other doc formats as well.")
        sb.AppendLine()

        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' Coming from 1.0.5 shows only this block. Coming from 1.0.4, it adds the 1.0.5 block and
        ' stops there.
        If Not m_oldVersion = "1.0.5" Then
            sb.Append(set105)
        End If

        Return sb.ToString
    End Function

    Private Function set107() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.7, release 1 JAN 2010")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append(" - template default_1 corrected")
        sb.AppendLine()

        sb.Append(" - Issue concerning language with plugin feature fixed")
        sb.AppendLine()

        sb.Append(" - Small correction on new euroform distances/marges")
        sb.AppendLine()

        sb.Append(" - Mail template issue fixed: template changes on first selection")
        sb.AppendLine()

        sb.Append(" - Mail generator fixed on orders")
        sb.AppendLine()

        sb.Append(" - Issue fixed with serial splitter on outgoing invoice")
        sb.AppendLine()

        sb.Append(" - Paused subscription products integrated in auto calculations")
        sb.AppendLine()

        sb.Append(" - Overview paused subscription products added")
        sb.AppendLine()

        sb.Append(" - Possibility added to pauze/restart subscription products")
        sb.AppendLine()

        sb.Append(" - Reactivated template choice incoming invoices")
        sb.AppendLine()

        sb.Append(" - Product overview load time seriously improved")
        sb.AppendLine()

        sb.Append(" - Export function added to product overview (to xls and csv)")
        sb.AppendLine()

        sb.Append(" - Template Installer improved")
        sb.AppendLine()

        sb.Append(" - Update check moved into background on startup")
        sb.AppendLine()

        sb.Append(" - Search on outgoing product select fixed (bug with use of * ")
        sb.AppendLine()

        sb.Append(" - Update check on startup - error handling on no update available changed")
        sb.AppendLine()

        sb.Append(" - Employee function added - add and control your employees (in preparation to Workfiches executed by employees)")
        sb.AppendLine()

        sb.Append(" - Bookyear bug fixed (last day of bookyear bug)")
        sb.AppendLine()

        sb.Append(" - Update bug fixed where current items were deleted. (f.e. custom templates)")
        sb.AppendLine()

        sb.Append(" - Minimum required version function added to Template Installer")
        sb.AppendLine()


        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' Coming from 1.0.6 ends the chain. Any other old version pulls in the 1.0.6 notes and
        ' whatever lies below them.
        If Not m_oldVersion = "1.0.6" Then
            sb.Append(set106)
        End If

        Return sb.ToString
    End Function

    Private Function set108() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.8, release 15 FEB 2010")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append(" - template default_3 created - available for download FREE at invoicing-software.example")
        sb.AppendLine()

        sb.Append(" - possibilty added to define RPR region")
        sb.AppendLine()

        sb.Append(" - possibilty added to add 4 extra bankaccounts")
        sb.AppendLine()

        sb.Append(" - bug fixed where changes in settings did not apply without program restart")
        sb.AppendLine()

        sb.Append(" - several small changes / bug fixes")
        sb.AppendLine()


        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' Stop test against 1.0.7. With new version 1.0.9 and old 1.0.7, this is where the chain
        ' ends.
        If Not m_oldVersion = "1.0.7" Then
            sb.Append(set107)
        End If

        Return sb.ToString
    End Function

    Private Function set109() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.0.9, release 06 JUNE 2010")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append(" - Logo change bug fixed. After each logo change, a program restart is required and promped.")
        sb.AppendLine()

        sb.Append(" - Startup screen updated: image updated to 2010, version info corrected")
        sb.AppendLine()

        sb.Append(" - new functionality: product reports from subscriptions: calculates the by subscription generated product quantity.")
        sb.AppendLine()

        sb.Append(" - 2 new reports added (by paymenttype & id; by customer & paymenttype)")
        sb.AppendLine()

        sb.Append(" - improved subscription memory handling")
        sb.AppendLine()

        sb.Append(" - new functionality: add a custom nr to a credit note")
        sb.AppendLine()

        sb.Append(" - new funcionality: password protect the program. Set up a password trough > Extra > change password")
        sb.AppendLine()

        sb.Append(" - option added (settings/templates) to assign default mail template for reminders")
        sb.AppendLine()

        sb.Append(" - new functionality: double click a row in outgoing invoice details to edit the related product")
        sb.AppendLine()

        sb.Append(" - new functionality: double click a row in product / sold items details to edit the related outgoing invoice")
        sb.AppendLine()

        sb.Append(" - new feature: when selecting a product on outgoing invoice, the warranty expiration date of that product, calculated based on invoice date, is displayed. The background color indicates if the period has expired.")
        sb.AppendLine()

        sb.Append(" - improved setup: automated folder rights are set during install - admin rights required")
        sb.AppendLine()

        sb.Append(" - bug removed: sometimes when printing/previewing invoice error was shown (<Error while creating output pdf>), fixed by reassigning image location")
        sb.AppendLine()

        sb.Append(" - updated NL languagefiles added (credits @ Example Translations BVBA)")
        sb.AppendLine()

        sb.Append(" - all valuta's on mailtemplates are rounded to 2 decimals behind the comma")
        sb.AppendLine()


        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' Coming from 1.0.8 keeps the notes to this block alone. Otherwise the 1.0.8 block is
        ' appended next.
        If Not m_oldVersion = "1.0.8" Then
            sb.Append(set108)
        End If

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Starting point when the new version is 1.5.0. It is the only version listed here outside the
    ''' 1.0.x run, and it still chains into the 1.0.9 notes below.
    ''' </summary>
    Private Function set150() As String
        Dim sb As New System.Text.StringBuilder

        sb.Append("Version 1.5.0, release 14 MAY 2012")
        sb.AppendLine()
        sb.AppendLine()

        sb.Append("A new major release has arrived. After many minor bugfixes, SimplyFact is aiming at version 2.0")
        sb.AppendLine()

        sb.Append("This version includes all minor releases")
        sb.AppendLine()

        sb.Append("Please check the update log for all released fixes since June 2010")
        sb.AppendLine()

        sb.Append("For an updated ougoing invoice template to use with product discounts, please download the package ('default 6') from the website: ")
        sb.AppendLine()

        sb.Append("http://www.invoicing-software.example")
        sb.AppendLine()

        sb.Append("_____________________")
        sb.AppendLine()
        sb.AppendLine()

        ' Coming from 1.0.9 shows only the 1.5.0 block. Coming from 1.0.8, it adds the 1.0.9 block
        ' and then stops.
        If Not m_oldVersion = "1.0.9" Then
            sb.Append(set109)
        End If

        Return sb.ToString
    End Function

#End Region

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult lets a caller that opened the form with ShowDialog read OK as the
        ' result once the form closes.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

End Class
