' Defines the contract for builders that turn a FactObject into an iTextSharp Document, with each
' builder's document kind given as a typeOfDoc value.
Imports SimplyFactClassLibrary
Namespace Global.SimplyTemplateInterface

Public Interface ITemplateBuilder
    Property TemplateName() As String
    ReadOnly Property DocType As typeOfDoc
    Property myFactObject() As FactObject
    Function GenerateDoc(ByVal whichDoc As iTextSharp.text.Document, useEuroForm As Boolean) As iTextSharp.text.Document
End Interface

Public Enum typeOfDoc
    incoming
    outgoing
    offert
    order
    deliverynote
    creditnote
    workfiche

End Enum
End Namespace
