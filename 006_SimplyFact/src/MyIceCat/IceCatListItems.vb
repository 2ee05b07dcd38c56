Imports System.Xml.Serialization

Namespace MyIceCat

    ''' <summary>
    ''' A "Keywords" element of a Category (ID, langid and Value attributes).
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
    Public Class Keywords
        <XmlAttribute()> Public Property ID As String
        <XmlAttribute()> Public Property langid As String
        <XmlAttribute()> Public Property Value As String
    End Class

    ''' <summary>
    ''' A "Language" element of a LanguageList (Code, ID, ShortCode and Sid attributes, its names).
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
    Public Class Language
        <XmlElement("Name")> Public Property Name As System.Collections.Generic.List(Of Name)
        <XmlAttribute()> Public Property Code As String
        <XmlAttribute()> Public Property ID As String
        <XmlAttribute()> Public Property ShortCode As String
        <XmlAttribute()> Public Property Sid As String
    End Class

    ''' <summary>
    ''' A "Country" element of Countries (ID, Code and Sid attributes, its names).
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Public Class CountriesCountry
        <XmlElement("Name")> Public Property Name As System.Collections.Generic.List(Of Name)
        <XmlAttribute()> Public Property ID As String
        <XmlAttribute()> Public Property Code As String
        <XmlAttribute()> Public Property Sid As String
    End Class

End Namespace
