' Maps a template name to the method that builds that layout on an iTextSharp Document, and lists
' the template names each document kind offers by reading its enum. A caller builds this class
' with a FactObject, which also sets the style from that object's document type and picks up the
' shared message table. The caller then passes a Document and a name string to one of the dispatch
' functions. Each dispatcher compares the string against fixed literals and returns whatever the
' chosen generator returns. An unknown name shows a translated message box and yields Nothing, so
' callers must test the result before using it.
Imports iTextSharp.text

Partial Public Class template_Default

    ''' <summary>
    ''' Translation table used for the "template not found" message; only the one-argument
    ''' constructor assigns it.
    ''' </summary>
    Private mMessages As languageFile
    ''' <summary>
    ''' The fact object passed to the one-argument constructor; its myTypeOfDoc also drives the
    ''' style choice made there.
    ''' </summary>
    Private m_myFactObject As FactObject
    Private m_Css As css_general

    ''' <summary>
    ''' The enum listing functions read no field, so they work on an instance made this way.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Stores the fact object first, then derives the style from its myTypeOfDoc, then copies the
    ''' message table. A Nothing argument fails at the myTypeOfDoc read, after m_myFactObject has
    ''' already been set.
    ''' </summary>
    Public Sub New(ByVal whichFactObject As FactObject)
        m_myFactObject = whichFactObject
        setMyCss(whichFactObject.myTypeOfDoc)
        ' Takes the reference held in cGeneral.mMessages at construction time, so a later
        ' reassignment there is not seen by this instance.
        mMessages = cGeneral.mMessages
    End Sub

    ''' <summary>
    ''' return te name of all the invoices templates
    ''' </summary>
    Public Function returnInvoicesTemplates() As List(Of String)
        ' Builds a fresh list on every call, so callers may change the returned list freely.
        Dim list As New List(Of String)
        ' [Enum].GetValues returns the members sorted by their underlying value, and ToString
        ' gives each member's name. For an enum declared Template_1 = 0, Template_2 = 1 the result
        ' is {"Template_1", "Template_2"}. These strings are what the dispatch functions below
        ' compare against.
        For Each value As InvoiceTemplates In [Enum].GetValues(GetType(InvoiceTemplates))
            Dim itemName As String = value.ToString
            list.Add(itemName)
        Next
        Return list
    End Function

    ''' <summary>
    ''' return the name of all offert templates
    ''' </summary>
    Public Function returnOffertTemplates() As List(Of String)
        Dim list As New List(Of String)
        ' Same approach as returnInvoicesTemplates; an enum member whose name
        ' generateOffertTemplateDoc lacks would land in its Case Else.
        For Each value As OffertTemplates In [Enum].GetValues(GetType(OffertTemplates))
            Dim itemName As String = value.ToString
            list.Add(itemName)
        Next
        Return list
    End Function

    ''' <summary>
    ''' return the name of all order templates
    ''' </summary>
    Public Function returnOrderTemplates() As List(Of String)
        Dim list As New List(Of String)
        ' Same approach as returnInvoicesTemplates; these names are meant for
        ' generateOrderTemplateDoc, which knows only the three Template names.
        For Each value As OrderTemplates In [Enum].GetValues(GetType(OrderTemplates))
            Dim itemName As String = value.ToString
            list.Add(itemName)
        Next

        Return list
    End Function

    ''' <summary>
    ''' return the name for all delnotes templates
    ''' </summary>
    Public Function returnDelNotesTemplates() As List(Of String)
        Dim list As New List(Of String)
        ' Same approach as returnInvoicesTemplates, reading the DelNotesTemplates enum for
        ' generateDelNoteTemplateDoc.
        For Each value As DelNotesTemplates In [Enum].GetValues(GetType(DelNotesTemplates))
            Dim itemName As String = value.ToString
            list.Add(itemName)
        Next

        Return list
    End Function

    ''' <summary>
    ''' return the name for all credit notes template
    ''' </summary>
    Public Function returnCreditNotesTemplates() As List(Of String)
        Dim list As New List(Of String)
        ' Same approach as returnInvoicesTemplates, reading the CreditNotesTemplates enum for
        ' generateCreditNoteTemplateDoc.
        For Each value As CreditNotesTemplates In [Enum].GetValues(GetType(CreditNotesTemplates))
            Dim itemName As String = value.ToString
            list.Add(itemName)
        Next

        Return list
    End Function

    ''' <summary>
    ''' return the name for all the workfiches templates
    ''' </summary>
    Public Function returnWorkfichesTemplates() As List(Of String)
        Dim list As New List(Of String)
        ' Same approach as returnInvoicesTemplates, reading the WorkfichesTemplates enum for
        ' generateWorkficheTemplateDoc.
        For Each value As WorkfichesTemplates In [Enum].GetValues(GetType(WorkfichesTemplates))
            Dim itemName As String = value.ToString
            list.Add(itemName)
        Next
        Return list
    End Function
#Region "generate outgoing docs"
    ''' <summary>
    ''' generate one of the outgoing documents model (invoice,offert,order...)
    ''' </summary>
    Public Function generateOutgoingTemplateDoc(ByVal whichDoc As Document, ByVal whichTemplate As String, ByVal useEuroForm As Boolean) As Document
        ' Exact string match: unless Option Compare Text is set, "template_1" would not match and
        ' would reach Case Else. useEuroForm is passed through unchanged to whichever generator is
        ' picked.
        Select Case whichTemplate
            Case "Template_1"
                Return generateOutDoc_Template_1(whichDoc, useEuroForm)
            Case "Template_2"
                Return generateOutDoc_Template_2(whichDoc, useEuroForm)
            Case "Template_3"
                Return generateOutDoc_Template_3(whichDoc, useEuroForm)
            Case "Custom_1"
                Return generateOutDoc_Custom_1(whichDoc, useEuroForm)
            Case "Custom_2"
                Return generateOutDoc_Custom_2(whichDoc, useEuroForm)
            Case "Custom_3"
                Return generateOutDoc_Custom_3(whichDoc, useEuroForm)
            Case "Default_1"
                Return generateOutDoc_Default_1(whichDoc, useEuroForm)
            Case "Default_2"
                Return generateOutDoc_Default_2(whichDoc, useEuroForm)
            Case "Subscriptions_1"
                Return generateOutDoc_Subscriptions_1(whichDoc, useEuroForm)
            ' Shows the message itself rather than throwing, so the caller only sees Nothing and
            ' must not hand the result to further iTextSharp calls.
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Template not found>"))
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' generate the outgoing reminder for some template (customize,etc)
    ''' </summary>
    Public Function generateOutgoingReminderTemplateDoc(ByVal whichDoc As Document, ByVal whichTemplate As String, ByVal useEuroForm As Boolean) As Document
        ' Accepts the same nine names as generateOutgoingTemplateDoc, so a template valid for an
        ' outgoing document always resolves to some reminder layout too.
        Select Case whichTemplate
            Case "Template_1"
                Return generateOutReminderDoc_Template_1(whichDoc, useEuroForm)
            Case "Template_2"
                Return generateOutReminderDoc_Template_2(whichDoc, useEuroForm)
            Case "Template_3"
                Return generateOutReminderDoc_Template_3(whichDoc, useEuroForm)
            Case "Custom_1"
                Return generateOutReminderDoc_Custom_1(whichDoc, useEuroForm)
            Case "Custom_2"
                Return generateOutReminderDoc_Custom_2(whichDoc, useEuroForm)
            Case "Custom_3"
                Return generateOutReminderDoc_Custom_3(whichDoc, useEuroForm)
            ' Default_1, Default_2 and Subscriptions_1 have no reminder layout of their own and
            ' reuse Template_3.
            Case "Default_1"
                Return generateOutReminderDoc_Template_3(whichDoc, useEuroForm)
            Case "Default_2"
                Return generateOutReminderDoc_Template_3(whichDoc, useEuroForm)
            Case "Subscriptions_1"
                Return generateOutReminderDoc_Template_3(whichDoc, useEuroForm)
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Template not found>"))
                Return Nothing
        End Select
    End Function
#End Region

#Region "generate incoming documents"
    ''' <summary>
    ''' generate the incoming documents model
    ''' </summary>
    Public Function generateIncomingTemplateDoc(ByVal whichDoc As Document, ByVal whichTemplate As String) As Document
        ' Incoming documents take no useEuroForm flag and use three layouts. Template_1 and
        ' Template_2 have their own, Custom_1 and Custom_2 reuse Template_1, and every other
        ' accepted name reuses Template_3.
        Select Case whichTemplate
            Case "Template_1"
                Return generateInDoc_Template_1(whichDoc)
            Case "Template_2"
                Return generateInDoc_Template_2(whichDoc)
            Case "Template_3"
                Return generateInDoc_Template_3(whichDoc)
            Case "Custom_1"
                Return generateInDoc_Template_1(whichDoc)
            Case "Custom_2"
                Return generateInDoc_Template_1(whichDoc)
            Case "Custom_3"
                Return generateInDoc_Template_3(whichDoc)
            Case "Default_1"
                Return generateInDoc_Template_3(whichDoc)
            Case "Default_2"
                Return generateInDoc_Template_3(whichDoc)
            Case "Subscriptions_1"
                Return generateInDoc_Template_3(whichDoc)
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Template not found>"))
                Return Nothing
        End Select
    End Function
#End Region

#Region "generate non documentary docs"
    ''' <summary>
    ''' create the document to show offerts
    ''' </summary>
    Public Function generateOffertTemplateDoc(ByVal whichDoc As Document, ByVal whichTemplate As String) As Document
        ' Accepts only four names; "Custom_1" to "Custom_3", "Default_2" and "Subscriptions_1",
        ' all valid for outgoing documents, are reported as not found here.
        Select Case whichTemplate
            Case "Template_1"
                Return generateOffertDoc_Template_1(whichDoc)
            Case "Template_2"
                Return generateOffertDoc_Template_2(whichDoc)
            Case "Template_3"
                Return generateOffertDoc_Template_3(whichDoc)
            Case "Default_1"
                Return generateOffertDoc_Default_1(whichDoc)
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Template not found>"))
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' generate the document to return on screen the order
    ''' </summary>
    Public Function generateOrderTemplateDoc(ByVal whichDoc As Document, ByVal whichTemplate As String) As Document
        ' Accepts only Template_1 to Template_3; a name such as "Default_1" that the outgoing
        ' dispatcher takes ends in the not-found message here.
        Select Case whichTemplate
            Case "Template_1"
                Return generateOrderDoc_Template_1(whichDoc)
            Case "Template_2"
                Return generateOrderDoc_Template_2(whichDoc)
            Case "Template_3"
                Return generateOrderDoc_Template_3(whichDoc)
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Template not found>"))
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' generate the document for the delnotes
    ''' </summary>
    Public Function generateDelNoteTemplateDoc(ByVal whichDoc As Document, ByVal whichTemplate As String) As Document
        ' Same three names as the order dispatcher, each mapped to its own delivery-note
        ' generator.
        Select Case whichTemplate
            Case "Template_1"
                Return generateDelNoteDoc_Template_1(whichDoc)
            Case "Template_2"
                Return generateDelNoteDoc_Template_2(whichDoc)
            Case "Template_3"
                Return generateDelNoteDoc_Template_3(whichDoc)
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Template not found>"))
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' generate the document for the credit notes template
    ''' </summary>
    Public Function generateCreditNoteTemplateDoc(ByVal whichDoc As Document, ByVal whichTemplate As String) As Document
        ' Five names are accepted: the three Template names plus Default_1 and Default_2, each
        ' with its own credit-note generator. Custom and Subscriptions names fall to Case Else.
        Select Case whichTemplate
            Case "Template_1"
                Return generateCreditNoteDoc_Template_1(whichDoc)
            Case "Template_2"
                Return generateCreditNoteDoc_Template_2(whichDoc)
            Case "Template_3"
                Return generateCreditNoteDoc_Template_3(whichDoc)
            Case "Default_1"
                Return generateCreditNoteDoc_Default_1(whichDoc)
            Case "Default_2"
                Return generateCreditNoteDoc_Default_2(whichDoc)
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Template not found>"))
                Return Nothing
        End Select
    End Function

#End Region

#Region "work"
    ''' <summary>
    ''' generate a work fiches template
    ''' </summary>
    Public Function generateWorkficheTemplateDoc(ByVal whichDoc As Document, ByVal whichTemplate As String) As Document
        ' Only the three Template names are recognised, each with its own workfiche generator, and
        ' no euro-form flag is passed on.
        Select Case whichTemplate
            Case "Template_1"
                Return generateWorkficheDoc_Template_1(whichDoc)
            Case "Template_2"
                Return generateWorkficheDoc_Template_2(whichDoc)
            Case "Template_3"
                Return generateWorkficheDoc_Template_3(whichDoc)
            Case Else
                MessageBox.Show(mMessages.translateEntry("<Template not found>"))
                Return Nothing
        End Select
    End Function
#End Region

End Class
