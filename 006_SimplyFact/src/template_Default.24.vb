Imports iTextSharp
Imports iTextSharp.text.pdf

Partial Public Class template_Default
    Private Function generateOrderDoc_Template_1(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document

    End Function
    Private Function generateOrderDoc_Template_2(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document

    End Function

End Class
