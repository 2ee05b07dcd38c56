' Maps an XML response document to objects and back using the framework's XmlSerializer. Response
' is the root element: its list properties map to wrapper elements, and its string properties map
' to attributes. DistributorListDistributor and DescribeProductsResponseDescribeProductResponse
' are item types that also carry their own copy of the persistence helpers. In every class,
' LoadFromFile reads the whole file into a string and passes it to Deserialize, while SaveToFile
' writes the output of Serialize. Each class shares one lazily built serializer across its
' instances, and its Boolean overloads turn thrown exceptions into a False result with the
' exception handed back.
Imports System.Xml
Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.GZip
Imports System.IO
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports SimplyFact.MyIceCat
Imports System.ComponentModel
Namespace MyIceCat

    ''' <summary>
    ''' Root type of the response document. The root element must be named Response and carry no
    ''' namespace, because XmlRoot sets Namespace to the empty string. Result sections of different
    ''' kinds sit side by side as optional child elements. Scalar facts such as status and error are
    ''' XML attributes on the root.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
    Public Class Response
        ''' <summary>
        ''' One serializer shared by every Response instance. It stays Nothing until the Serializer
        ''' property first builds it, then it is reused for every later Serialize and Deserialize
        ''' call.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
        ''' <summary>
        ''' Each list field backs one wrapper element. The attributes on the matching property
        ''' decide the wrapper name and the item element names.
        ''' </summary>
        Private distributorListField As System.Collections.Generic.List(Of DistributorListDistributor)

        Private languageListField As System.Collections.Generic.List(Of Language)

        Private measuresListField As System.Collections.Generic.List(Of Measure)

        Private featuresListField As System.Collections.Generic.List(Of Feature)

        Private featureGroupsListField As System.Collections.Generic.List(Of FeatureGroup)

        Private categoriesListField As System.Collections.Generic.List(Of Category)

        Private suppliersListField As System.Collections.Generic.List(Of Supplier)

        ''' <summary>
        ''' Unlike the neighbouring sections, this one and supplierCategoriesListField hold a single
        ''' object rather than a List. The type's own members therefore decide what appears inside
        ''' the element.
        ''' </summary>
        Private categoryFeaturesListField As CategoryFeaturesList

        Private supplierCategoriesListField As SupplierCategoriesList

        Private productsListField As System.Collections.Generic.List(Of Product)

        ''' <summary>
        ''' Also a single object rather than a List, serialized as one element under the root.
        ''' </summary>
        Private productsListLookupField As ProductsListLookup

        Private productsStatisticField As System.Collections.Generic.List(Of Product)

        Private describeProductsResponseField As System.Collections.Generic.List(Of DescribeProductsResponseDescribeProductResponse)

        Private statisticQueryListResponseField As System.Collections.Generic.List(Of StatisticQuery)

        Private statisticQueryDatesListResponseField As System.Collections.Generic.List(Of StatisticQueryDate)

        Private statisticQueryDateDataReportResponseField As System.Collections.Generic.List(Of StatisticQueryDateDataReportResponseStatisticQueryDateDataReport)

        Private supplierProductFamiliesListField As System.Collections.Generic.List(Of ProductFamily)

        Private productsComplaintResponseField As System.Collections.Generic.List(Of ProductsComplaintResponseProductComplaintReponse)

        Private fulltextProductsSearchResponseField As System.Collections.Generic.List(Of Product)

        Private featureValuesVocabularyListField As System.Collections.Generic.List(Of FeatureValuesVocabularyListFeatureValuesVocabulary)

        ''' <summary>
        ''' The five string fields below are root attributes. They are stored exactly as read, and
        ''' nothing in this class parses or checks them.
        ''' </summary>
        Private statusField As String

        Private request_IDField As String

        Private idField As String

        Private dateField As String

        Private errorField As String

        ''' <summary>
        ''' Starts every list and every section object non-null, so callers can Add items straight
        ''' away without null checks. XmlSerializer fills the lists it finds already present, so
        ''' sections missing from the XML read back as empty lists rather than Nothing. Conversely,
        ''' a Response serialized without filling a section writes an empty wrapper element for it.
        ''' </summary>
        Public Sub New()
            Me.featureValuesVocabularyListField = New System.Collections.Generic.List(Of FeatureValuesVocabularyListFeatureValuesVocabulary)()
            Me.fulltextProductsSearchResponseField = New System.Collections.Generic.List(Of Product)()
            Me.productsComplaintResponseField = New System.Collections.Generic.List(Of ProductsComplaintResponseProductComplaintReponse)()
            Me.supplierProductFamiliesListField = New System.Collections.Generic.List(Of ProductFamily)()
            Me.statisticQueryDateDataReportResponseField = New System.Collections.Generic.List(Of StatisticQueryDateDataReportResponseStatisticQueryDateDataReport)()
            Me.statisticQueryDatesListResponseField = New System.Collections.Generic.List(Of StatisticQueryDate)()
            Me.statisticQueryListResponseField = New System.Collections.Generic.List(Of StatisticQuery)()
            Me.describeProductsResponseField = New System.Collections.Generic.List(Of DescribeProductsResponseDescribeProductResponse)()
            Me.productsStatisticField = New System.Collections.Generic.List(Of Product)()
            Me.productsListLookupField = New ProductsListLookup()
            Me.productsListField = New System.Collections.Generic.List(Of Product)()
            Me.supplierCategoriesListField = New SupplierCategoriesList()
            Me.categoryFeaturesListField = New CategoryFeaturesList()
            Me.suppliersListField = New System.Collections.Generic.List(Of Supplier)()
            Me.categoriesListField = New System.Collections.Generic.List(Of Category)()
            Me.featureGroupsListField = New System.Collections.Generic.List(Of FeatureGroup)()
            Me.featuresListField = New System.Collections.Generic.List(Of Feature)()
            Me.measuresListField = New System.Collections.Generic.List(Of Measure)()
            Me.languageListField = New System.Collections.Generic.List(Of Language)()
            Me.distributorListField = New System.Collections.Generic.List(Of DistributorListDistributor)()
        End Sub

        ''' <summary>
        ''' XmlArray makes the property name the wrapper element, and XmlArrayItem renames each
        ''' entry to Distributor. An entry therefore looks like
        ''' &lt;DistributorList&gt;&lt;Distributor ID="..." Code="..."
        ''' Name="..."/&gt;&lt;/DistributorList&gt;. IsNullable False means a Nothing entry is not
        ''' written as an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute("Distributor", Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property DistributorList() As Collections.Generic.List(Of DistributorListDistributor)
            Get
                Return Me.distributorListField
            End Get
            Set(value As Collections.Generic.List(Of DistributorListDistributor))
                Me.distributorListField = value
            End Set
        End Property

        ''' <summary>
        ''' No item name is given here, so each entry element takes the element name of the Language
        ''' type. The same holds for the other unnamed list sections below.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property LanguageList() As Collections.Generic.List(Of Language)
            Get
                Return Me.languageListField
            End Get
            Set(value As Collections.Generic.List(Of Language))
                Me.languageListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property MeasuresList() As Collections.Generic.List(Of Measure)
            Get
                Return Me.measuresListField
            End Get
            Set(value As Collections.Generic.List(Of Measure))
                Me.measuresListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property FeaturesList() As Collections.Generic.List(Of Feature)
            Get
                Return Me.featuresListField
            End Get
            Set(value As Collections.Generic.List(Of Feature))
                Me.featuresListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property FeatureGroupsList() As Collections.Generic.List(Of FeatureGroup)
            Get
                Return Me.featureGroupsListField
            End Get
            Set(value As Collections.Generic.List(Of FeatureGroup))
                Me.featureGroupsListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property CategoriesList() As Collections.Generic.List(Of Category)
            Get
                Return Me.categoriesListField
            End Get
            Set(value As Collections.Generic.List(Of Category))
                Me.categoriesListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property SuppliersList() As Collections.Generic.List(Of Supplier)
            Get
                Return Me.suppliersListField
            End Get
            Set(value As Collections.Generic.List(Of Supplier))
                Me.suppliersListField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlElement rather than XmlArray: the section is one element whose children come from the
        ''' CategoryFeaturesList type itself, not a list of items.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=Schema.XmlSchemaForm.Unqualified)> _
        Public Property CategoryFeaturesList() As CategoryFeaturesList
            Get
                Return Me.categoryFeaturesListField
            End Get
            Set(value As CategoryFeaturesList)
                Me.categoryFeaturesListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=Schema.XmlSchemaForm.Unqualified)> _
        Public Property SupplierCategoriesList() As SupplierCategoriesList
            Get
                Return Me.supplierCategoriesListField
            End Get
            Set(value As SupplierCategoriesList)
                Me.supplierCategoriesListField = value
            End Set
        End Property

        ''' <summary>
        ''' Each Product is written as an item element named by the Product type inside a
        ''' ProductsList wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property ProductsList() As Collections.Generic.List(Of Product)
            Get
                Return Me.productsListField
            End Get
            Set(value As Collections.Generic.List(Of Product))
                Me.productsListField = value
            End Set
        End Property

        ''' <summary>
        ''' A single nested element. Its inner layout is defined entirely by the ProductsListLookup
        ''' type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=Schema.XmlSchemaForm.Unqualified)> _
        Public Property ProductsListLookup() As ProductsListLookup
            Get
                Return Me.productsListLookupField
            End Get
            Set(value As ProductsListLookup)
                Me.productsListLookupField = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same Product item type as ProductsList but a different wrapper element. The two
        ''' sections never share their lists.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property ProductsStatistic() As Collections.Generic.List(Of Product)
            Get
                Return Me.productsStatisticField
            End Get
            Set(value As Collections.Generic.List(Of Product))
                Me.productsStatisticField = value
            End Set
        End Property

        ''' <summary>
        ''' Items are read from and written to elements named DescribeProductResponse, each mapped
        ''' to DescribeProductsResponseDescribeProductResponse.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute("DescribeProductResponse", Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property DescribeProductsResponse() As Collections.Generic.List(Of DescribeProductsResponseDescribeProductResponse)
            Get
                Return Me.describeProductsResponseField
            End Get
            Set(value As Collections.Generic.List(Of DescribeProductsResponseDescribeProductResponse))
                Me.describeProductsResponseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property StatisticQueryListResponse() As Collections.Generic.List(Of StatisticQuery)
            Get
                Return Me.statisticQueryListResponseField
            End Get
            Set(value As Collections.Generic.List(Of StatisticQuery))
                Me.statisticQueryListResponseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property StatisticQueryDatesListResponse() As Collections.Generic.List(Of StatisticQueryDate)
            Get
                Return Me.statisticQueryDatesListResponseField
            End Get
            Set(value As Collections.Generic.List(Of StatisticQueryDate))
                Me.statisticQueryDatesListResponseField = value
            End Set
        End Property

        ''' <summary>
        ''' Items appear as StatisticQueryDateDataReport elements under the
        ''' StatisticQueryDateDataReportResponse wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute("StatisticQueryDateDataReport", Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property StatisticQueryDateDataReportResponse() As Collections.Generic.List(Of StatisticQueryDateDataReportResponseStatisticQueryDateDataReport)
            Get
                Return Me.statisticQueryDateDataReportResponseField
            End Get
            Set(value As Collections.Generic.List(Of StatisticQueryDateDataReportResponseStatisticQueryDateDataReport))
                Me.statisticQueryDateDataReportResponseField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property SupplierProductFamiliesList() As Collections.Generic.List(Of ProductFamily)
            Get
                Return Me.supplierProductFamiliesListField
            End Get
            Set(value As Collections.Generic.List(Of ProductFamily))
                Me.supplierProductFamiliesListField = value
            End Set
        End Property

        ''' <summary>
        ''' The item element name here is matched literally against incoming XML. Changing its
        ''' spelling stops existing entries from being read back.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute("ProductComplaintReponse", Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property ProductsComplaintResponse() As Collections.Generic.List(Of ProductsComplaintResponseProductComplaintReponse)
            Get
                Return Me.productsComplaintResponseField
            End Get
            Set(value As Collections.Generic.List(Of ProductsComplaintResponseProductComplaintReponse))
                Me.productsComplaintResponseField = value
            End Set
        End Property

        ''' <summary>
        ''' Two item attributes apply at different nesting levels. The unleveled one is level 0 and
        ''' names each direct entry ProductsList, so a Product is read from
        ''' &lt;FulltextProductsSearchResponse&gt;&lt;ProductsList
        ''' .../&gt;&lt;/FulltextProductsSearchResponse&gt;. The NestingLevel 1 attribute only
        ''' affects a collection nested inside those entries.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False, NestingLevel:=1), _
         System.Xml.Serialization.XmlArrayItemAttribute("ProductsList", Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property FulltextProductsSearchResponse() As Collections.Generic.List(Of Product)
            Get
                Return Me.fulltextProductsSearchResponseField
            End Get
            Set(value As Collections.Generic.List(Of Product))
                Me.fulltextProductsSearchResponseField = value
            End Set
        End Property

        ''' <summary>
        ''' Entries are FeatureValuesVocabulary elements mapped to the
        ''' FeatureValuesVocabularyListFeatureValuesVocabulary type.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=Schema.XmlSchemaForm.Unqualified), _
         System.Xml.Serialization.XmlArrayItemAttribute("FeatureValuesVocabulary", Form:=Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
        Public Property FeatureValuesVocabularyList() As Collections.Generic.List(Of FeatureValuesVocabularyListFeatureValuesVocabulary)
            Get
                Return Me.featureValuesVocabularyListField
            End Get
            Set(value As Collections.Generic.List(Of FeatureValuesVocabularyListFeatureValuesVocabulary))
                Me.featureValuesVocabularyListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(value As String)
                Me.statusField = value
            End Set
        End Property

        ''' <summary>
        ''' The attribute is typed as an XSD integer, but the value is held as a string. Callers
        ''' must convert it themselves before doing any arithmetic.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property Request_ID() As String
            Get
                Return Me.request_IDField
            End Get
            Set(value As String)
                Me.request_IDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set(value As String)
                Me.idField = value
            End Set
        End Property

        ''' <summary>
        ''' Brackets are needed because Date is a Visual Basic keyword. The attribute name stays
        ''' Date, and the value stays raw text with no date parsing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property [Date]() As String
            Get
                Return Me.dateField
            End Get
            Set(value As String)
                Me.dateField = value
            End Set
        End Property

        ''' <summary>
        ''' Bracketed because Error is a keyword. This maps the root's Error attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property [Error]() As String
            Get
                Return Me.errorField
            End Get
            Set(value As String)
                Me.errorField = value
            End Set
        End Property

#Region "Serialize/Deserialize"
        ''' <summary>
        ''' Building an XmlSerializer for a type is costly, so the first call creates it and every
        ''' later call returns the cached instance.
        ''' </summary>
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If Response.sSerializer Is Nothing Then
                    Response.sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Response))
                End If

                Return Response.sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Serializes into memory and then reads the bytes back as text. The Seek is required
        ''' because Serialize leaves the position at the end of the stream. Without it, ReadToEnd
        ''' would return an empty string.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim xmlStream As MemoryStream = Nothing
            Dim streamReader As StreamReader = Nothing

            Try

                xmlStream = New MemoryStream()
                Response.Serializer.Serialize(xmlStream, Me)
                xmlStream.Seek(0, SeekOrigin.Begin)
                streamReader = New StreamReader(xmlStream)

                Return streamReader.ReadToEnd()
            Finally
                ' Disposing the reader also closes the memory stream beneath it. The second
                ' Dispose is then a permitted repeat call.
                If Not (streamReader Is Nothing) Then
                    streamReader.Dispose()
                End If

                If Not (xmlStream Is Nothing) Then
                    xmlStream.Dispose()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Try-style overload. obj and exception are cleared first, so on failure obj is Nothing
        ''' and exception holds the cause, and the call returns False instead of throwing.
        ''' </summary>
        Public Shared Overloads Function Deserialize(ByVal xml As String, ByRef obj As Response, ByRef exception As Exception) As Boolean
            exception = Nothing
            obj = Nothing

            Try

                obj = Response.Deserialize(xml)

                Return True
            Catch ex As Exception
                exception = ex

                Return False
            End Try
        End Function

        ''' <summary>
        ''' Same as the try-style overload above, but the caller gets no access to the exception.
        ''' </summary>
        Public Shared Overloads Function Deserialize(ByVal xml As String, ByRef obj As Response) As Boolean
            Dim exception As Exception = Nothing

            Return Response.Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Wraps the string in an XmlReader and casts the result to Response. Any failure is thrown
        ''' to the caller: malformed XML, an empty string, or a root element other than Response in
        ''' no namespace. The serializer reports these as an InvalidOperationException.
        ''' </summary>
        Public Shared Overloads Function Deserialize(ByVal xml As String) As Response
            Dim stringReader As StringReader = Nothing

            Try
                stringReader = New StringReader(xml)

                Return DirectCast(Response.Serializer.Deserialize(System.Xml.XmlReader.Create((stringReader))), Response)
            Finally
                If stringReader IsNot Nothing Then
                    stringReader.Dispose()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Try-style wrapper over the throwing SaveToFile. Any I/O or serialization error becomes a
        ''' False result plus the exception.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
            exception = Nothing

            Try
                Me.SaveToFile(fileName)

                Return True
            Catch e As Exception
                exception = e

                Return False
            End Try
        End Function

        ''' <summary>
        ''' The whole document is serialized before the file is touched, so a serialization failure
        ''' leaves any existing file unchanged. CreateText then creates or overwrites the file as
        ''' UTF-8. WriteLine adds a line break after the closing tag.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As StreamWriter = Nothing

            Try
                Dim xmlString As String = Me.Serialize()
                Dim xmlFile As FileInfo = New FileInfo(fileName)
                streamWriter = xmlFile.CreateText()
                streamWriter.WriteLine(xmlString)
                streamWriter.Close()
            Finally
                If Not (streamWriter Is Nothing) Then
                    streamWriter.Dispose()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Try-style loader. obj ends as Nothing whenever reading or parsing throws, for example
        ''' when the file is missing.
        ''' </summary>
        Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As Response, ByRef exception As Exception) As Boolean
            exception = Nothing
            obj = Nothing

            Try
                obj = Response.LoadFromFile(fileName)
                Return True
            Catch ex As Exception
                exception = ex

                Return False
            End Try
        End Function

        ''' <summary>
        ''' Convenience form that drops the exception and reports only success or failure.
        ''' </summary>
        Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As Response) As Boolean
            Dim exception As Exception = Nothing

            Return Response.LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Reads the entire file as text and closes it before parsing, so the file handle is
        ''' released even if Deserialize then throws. A missing file raises FileNotFoundException
        ''' because of FileMode.Open.
        ''' </summary>
        Public Shared Overloads Function LoadFromFile(ByVal fileName As String) As Response
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing

            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()

                Return Response.Deserialize(xmlString)
            Finally
                ' Both objects were already closed on the success path. Dispose here matters only
                ' when ReadToEnd or stream construction throws.
                If Not (file Is Nothing) Then
                    file.Dispose()
                End If

                If Not (sr Is Nothing) Then
                    sr.Dispose()
                End If
            End Try
        End Function
#End Region
    End Class


    ''' <summary>
    ''' One entry of Response.DistributorList, carrying three attributes. AnonymousType means it has
    ''' no named schema type of its own. Serialized on its own, its root element takes the type
    ''' name, giving &lt;DistributorListDistributor .../&gt; rather than &lt;Distributor .../&gt;.
    ''' Its Deserialize therefore expects that root, not an element cut out of a Response.
    ''' </summary>
    <SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class DistributorListDistributor

        Private idField As String

        Private codeField As String

        Private nameField As String

        ''' <summary>
        ''' Separate from Response's cache. It is built only when this type is serialized or loaded
        ''' on its own.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

        ''' <summary>
        ''' Marked so the debugger steps over this empty constructor.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' An integer-typed attribute held as a string, like Response.ID.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set(value As String)
                Me.idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set(value As String)
                Me.codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(value As String)
                Me.nameField = value
            End Set
        End Property

        ''' <summary>
        ''' Lazily built on first use and then reused for every call on this type.
        ''' </summary>
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(DistributorListDistributor))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Same in-memory round trip as Response.Serialize. The rewind before reading is what makes
        ''' the returned text non-empty.
        ''' </summary>
        Public Overridable Function Serialize() As String


            Dim xmlStream As System.IO.MemoryStream = Nothing
            Dim streamReader As System.IO.StreamReader = Nothing
            Try
                xmlStream = New System.IO.MemoryStream()
                Serializer.Serialize(xmlStream, Me)
                xmlStream.Seek(0, System.IO.SeekOrigin.Begin)
                streamReader = New System.IO.StreamReader(xmlStream)
                Return streamReader.ReadToEnd()
            Finally
                If (Not (streamReader) Is Nothing) Then
                    streamReader.Dispose()
                End If
                If (Not (xmlStream) Is Nothing) Then
                    xmlStream.Dispose()
                End If
            End Try
        End Function
        ''' <summary>
        ''' Try-style overload. It clears both out arguments first, then reports failure as False
        ''' with the exception, leaving obj as Nothing.
        ''' </summary>
        Public Shared Overloads Function Deserialize(ByVal xml As String, ByRef obj As DistributorListDistributor, ByRef exception As System.Exception) As Boolean

            exception = Nothing
            obj = Nothing
            Try
                obj = Deserialize(xml)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function

        Public Shared Overloads Function Deserialize(ByVal xml As String, ByRef obj As DistributorListDistributor) As Boolean
            Dim exception As System.Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Parses a standalone document whose root is DistributorListDistributor. Any mismatch or
        ''' malformed input is thrown to the caller.
        ''' </summary>
        Public Shared Overloads Function Deserialize(ByVal xml As String) As DistributorListDistributor

            Dim stringReader As System.IO.StringReader = Nothing
            Try
                stringReader = New System.IO.StringReader(xml)
                Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), DistributorListDistributor)
            Finally
                If (Not (stringReader) Is Nothing) Then
                    stringReader.Dispose()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Turns any exception from the throwing SaveToFile into a False result.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean


            exception = Nothing
            Try
                SaveToFile(fileName)
                Return True
            Catch e As System.Exception
                exception = e
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Serializes first and then creates or overwrites the file, so a failed serialization does
        ''' not truncate an existing file.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)


            Dim streamWriter As System.IO.StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As System.IO.FileInfo = New System.IO.FileInfo(fileName)
                streamWriter = info.CreateText()
                streamWriter.WriteLine(xmlString)
                streamWriter.Close()
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Try-style loader. On any read or parse error, obj is Nothing and exception carries the
        ''' cause.
        ''' </summary>
        Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As DistributorListDistributor, ByRef exception As System.Exception) As Boolean

            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function

        Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As DistributorListDistributor) As Boolean
            Dim exception As System.Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Reads the whole file into a string and closes it before handing the text to Deserialize.
        ''' </summary>
        Public Shared Overloads Function LoadFromFile(ByVal fileName As String) As DistributorListDistributor

            Dim file As System.IO.FileStream = Nothing
            Dim sr As System.IO.StreamReader = Nothing
            Try
                file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                sr = New System.IO.StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return Deserialize(xmlString)
            Finally
                If (Not (file) Is Nothing) Then
                    file.Dispose()
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose()
                End If
            End Try
        End Function
    End Class


    ''' <summary>
    ''' One entry of Response.DescribeProductsResponse, mapped from DescribeProductResponse
    ''' elements. Unlike Response.Status, its Status attribute is typed as an XSD integer. Like
    ''' DistributorListDistributor, it can be saved and loaded on its own, using its type name as
    ''' the root element.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
    Public Class DescribeProductsResponseDescribeProductResponse

        ''' <summary>
        ''' The attribute fields below are all strings. Product_id, Status and
        ''' DescribeProductRequest_ID are integer-typed in XML but are not converted here.
        ''' </summary>
        Private product_idField As String

        Private statusField As String

        Private describeProductRequest_IDField As String

        Private errorField As String

        ''' <summary>
        ''' This type's own serializer cache, independent of the other two classes.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property Product_id() As String
            Get
                Return Me.product_idField
            End Get
            Set(value As String)
                Me.product_idField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(value As String)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property DescribeProductRequest_ID() As String
            Get
                Return Me.describeProductRequest_IDField
            End Get
            Set(value As String)
                Me.describeProductRequest_IDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property [Error]() As String
            Get
                Return Me.errorField
            End Get
            Set(value As String)
                Me.errorField = value
            End Set
        End Property

        ''' <summary>
        ''' Created on first access and cached for all later calls.
        ''' </summary>
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(DescribeProductsResponseDescribeProductResponse))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Writes to a memory stream, rewinds to the start and returns the full text. Skipping the
        ''' Seek would return an empty string.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim xmlStream As System.IO.MemoryStream = Nothing
            Dim streamReader As System.IO.StreamReader = Nothing
            Try
                xmlStream = New System.IO.MemoryStream()
                Serializer.Serialize(xmlStream, Me)
                xmlStream.Seek(0, System.IO.SeekOrigin.Begin)
                streamReader = New System.IO.StreamReader(xmlStream)
                Return streamReader.ReadToEnd()
            Finally
                If (Not (streamReader) Is Nothing) Then
                    streamReader.Dispose()
                End If
                If (Not (xmlStream) Is Nothing) Then
                    xmlStream.Dispose()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Try-style overload. It clears both out arguments, then reports failure as False with the
        ''' captured exception.
        ''' </summary>
        Public Shared Overloads Function Deserialize(ByVal xml As String, ByRef obj As DescribeProductsResponseDescribeProductResponse, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                obj = Deserialize(xml)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function

        Public Shared Overloads Function Deserialize(ByVal xml As String, ByRef obj As DescribeProductsResponseDescribeProductResponse) As Boolean
            Dim exception As System.Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' The root element must be DescribeProductsResponseDescribeProductResponse. Errors from
        ''' the serializer propagate to the caller.
        ''' </summary>
        Public Shared Overloads Function Deserialize(ByVal xml As String) As DescribeProductsResponseDescribeProductResponse
            Dim stringReader As System.IO.StringReader = Nothing
            Try
                stringReader = New System.IO.StringReader(xml)
                Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), DescribeProductsResponseDescribeProductResponse)
            Finally
                If (Not (stringReader) Is Nothing) Then
                    stringReader.Dispose()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Wraps the throwing SaveToFile so that failures come back as False plus the exception.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            Try
                SaveToFile(fileName)
                Return True
            Catch e As System.Exception
                exception = e
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Builds the XML string before creating the file, then overwrites or creates the file and
        ''' ends it with a line break.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As System.IO.StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As System.IO.FileInfo = New System.IO.FileInfo(fileName)
                streamWriter = info.CreateText()
                streamWriter.WriteLine(xmlString)
                streamWriter.Close()
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Try-style loader. A missing file or bad XML leaves obj as Nothing and returns False.
        ''' </summary>
        Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As DescribeProductsResponseDescribeProductResponse, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function

        Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As DescribeProductsResponseDescribeProductResponse) As Boolean
            Dim exception As System.Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Loads the whole file as text, releases the file, and then parses the text through
        ''' Deserialize.
        ''' </summary>
        Public Shared Overloads Function LoadFromFile(ByVal fileName As String) As DescribeProductsResponseDescribeProductResponse
            Dim file As System.IO.FileStream = Nothing
            Dim sr As System.IO.StreamReader = Nothing
            Try
                file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                sr = New System.IO.StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return Deserialize(xmlString)
            Finally
                If (Not (file) Is Nothing) Then
                    file.Dispose()
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose()
                End If
            End Try
        End Function
    End Class

End Namespace
