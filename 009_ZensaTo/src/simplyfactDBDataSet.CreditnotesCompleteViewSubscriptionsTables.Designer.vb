Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Creditnotes_CompleteViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Creditnotes_CompleteViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCreditnotes_CompleteViewRow( _
                    ByVal CreditnoteId As Long,  _
                    ByVal customer As Long,  _
                    ByVal _date As Date,  _
                    ByVal use_remark As Boolean,  _
                    ByVal remark As String,  _
                    ByVal taxfree As Boolean,  _
                    ByVal enabled As Boolean,  _
                    ByVal code As String,  _
                    ByVal name As String,  _
                    ByVal dutable As Boolean,  _
                    ByVal contact As String,  _
                    ByVal vat As String,  _
                    ByVal adress_street As String,  _
                    ByVal adress_zip As String,  _
                    ByVal adress_city As String,  _
                    ByVal adress_country As String,  _
                    ByVal del_adress_street As String,  _
                    ByVal del_adress_zip As String,  _
                    ByVal del_adress_city As String,  _
                    ByVal del_adress_country As String,  _
                    ByVal customersince As Date,  _
                    ByVal sector As Long,  _
                    ByVal remarks As String,  _
                    ByVal bankaccount As String,  _
                    ByVal bankiban As String,  _
                    ByVal bankbank As Long,  _
                    ByVal paymentmethod As Long,  _
                    ByVal paymentterm As Integer,  _
                    ByVal paymentdiscount As Double,  _
                    ByVal paymenttax As Double,  _
                    ByVal creditnote_nr As Long) As Creditnotes_CompleteViewRow
            Dim rowCreditnotes_CompleteViewRow As Creditnotes_CompleteViewRow = CType(Me.NewRow,Creditnotes_CompleteViewRow)
            Dim columnValuesArray() As Object = New Object() {CreditnoteId, customer, _date, use_remark, remark, taxfree, enabled, code, name, dutable, contact, vat, adress_street, adress_zip, adress_city, adress_country, del_adress_street, del_adress_zip, del_adress_city, del_adress_country, customersince, sector, remarks, bankaccount, bankiban, bankbank, paymentmethod, paymentterm, paymentdiscount, paymenttax, creditnote_nr}
            rowCreditnotes_CompleteViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCreditnotes_CompleteViewRow)
            Return rowCreditnotes_CompleteViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCreditnoteId(ByVal CreditnoteId As Long) As Creditnotes_CompleteViewRow
            Return CType(Me.Rows.Find(New Object() {CreditnoteId}),Creditnotes_CompleteViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Creditnotes_CompleteViewDataTable = CType(MyBase.Clone,Creditnotes_CompleteViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Creditnotes_CompleteViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCreditnoteId = MyBase.Columns("CreditnoteId")
            Me.columncustomer = MyBase.Columns("customer")
            Me.columndate = MyBase.Columns("date")
            Me.columnuse_remark = MyBase.Columns("use_remark")
            Me.columnremark = MyBase.Columns("remark")
            Me.columntaxfree = MyBase.Columns("taxfree")
            Me.columnenabled = MyBase.Columns("enabled")
            Me.columncode = MyBase.Columns("code")
            Me.columnname = MyBase.Columns("name")
            Me.columndutable = MyBase.Columns("dutable")
            Me.columncontact = MyBase.Columns("contact")
            Me.columnvat = MyBase.Columns("vat")
            Me.columnadress_street = MyBase.Columns("adress_street")
            Me.columnadress_zip = MyBase.Columns("adress_zip")
            Me.columnadress_city = MyBase.Columns("adress_city")
            Me.columnadress_country = MyBase.Columns("adress_country")
            Me.columndel_adress_street = MyBase.Columns("del_adress_street")
            Me.columndel_adress_zip = MyBase.Columns("del_adress_zip")
            Me.columndel_adress_city = MyBase.Columns("del_adress_city")
            Me.columndel_adress_country = MyBase.Columns("del_adress_country")
            Me.columncustomersince = MyBase.Columns("customersince")
            Me.columnsector = MyBase.Columns("sector")
            Me.columnremarks = MyBase.Columns("remarks")
            Me.columnbankaccount = MyBase.Columns("bankaccount")
            Me.columnbankiban = MyBase.Columns("bankiban")
            Me.columnbankbank = MyBase.Columns("bankbank")
            Me.columnpaymentmethod = MyBase.Columns("paymentmethod")
            Me.columnpaymentterm = MyBase.Columns("paymentterm")
            Me.columnpaymentdiscount = MyBase.Columns("paymentdiscount")
            Me.columnpaymenttax = MyBase.Columns("paymenttax")
            Me.columncreditnote_nr = MyBase.Columns("creditnote_nr")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCreditnoteId = New Global.System.Data.DataColumn("CreditnoteId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditnoteId)
            Me.columncustomer = New Global.System.Data.DataColumn("customer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustomer)
            Me.columndate = New Global.System.Data.DataColumn("date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columndate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "dateColumn")
            Me.columndate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columndate")
            Me.columndate.ExtendedProperties.Add("Generator_UserColumnName", "date")
            MyBase.Columns.Add(Me.columndate)
            Me.columnuse_remark = New Global.System.Data.DataColumn("use_remark", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuse_remark)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columntaxfree = New Global.System.Data.DataColumn("taxfree", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntaxfree)
            Me.columnenabled = New Global.System.Data.DataColumn("enabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenabled)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columndutable = New Global.System.Data.DataColumn("dutable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndutable)
            Me.columncontact = New Global.System.Data.DataColumn("contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontact)
            Me.columnvat = New Global.System.Data.DataColumn("vat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvat)
            Me.columnadress_street = New Global.System.Data.DataColumn("adress_street", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress_street)
            Me.columnadress_zip = New Global.System.Data.DataColumn("adress_zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress_zip)
            Me.columnadress_city = New Global.System.Data.DataColumn("adress_city", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress_city)
            Me.columnadress_country = New Global.System.Data.DataColumn("adress_country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress_country)
            Me.columndel_adress_street = New Global.System.Data.DataColumn("del_adress_street", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel_adress_street)
            Me.columndel_adress_zip = New Global.System.Data.DataColumn("del_adress_zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel_adress_zip)
            Me.columndel_adress_city = New Global.System.Data.DataColumn("del_adress_city", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel_adress_city)
            Me.columndel_adress_country = New Global.System.Data.DataColumn("del_adress_country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel_adress_country)
            Me.columncustomersince = New Global.System.Data.DataColumn("customersince", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustomersince)
            Me.columnsector = New Global.System.Data.DataColumn("sector", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsector)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columnbankaccount = New Global.System.Data.DataColumn("bankaccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankaccount)
            Me.columnbankiban = New Global.System.Data.DataColumn("bankiban", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankiban)
            Me.columnbankbank = New Global.System.Data.DataColumn("bankbank", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankbank)
            Me.columnpaymentmethod = New Global.System.Data.DataColumn("paymentmethod", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymentmethod)
            Me.columnpaymentterm = New Global.System.Data.DataColumn("paymentterm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymentterm)
            Me.columnpaymentdiscount = New Global.System.Data.DataColumn("paymentdiscount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymentdiscount)
            Me.columnpaymenttax = New Global.System.Data.DataColumn("paymenttax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymenttax)
            Me.columncreditnote_nr = New Global.System.Data.DataColumn("creditnote_nr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreditnote_nr)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCreditnoteId}, true))
            Me.columnCreditnoteId.AllowDBNull = false
            Me.columnCreditnoteId.Unique = true
            Me.columncustomer.AllowDBNull = false
            Me.columndate.AllowDBNull = false
            Me.columnremark.MaxLength = 2147483647
            Me.columnenabled.AllowDBNull = false
            Me.columncode.MaxLength = 50
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columndutable.AllowDBNull = false
            Me.columncontact.MaxLength = 50
            Me.columnvat.MaxLength = 50
            Me.columnadress_street.MaxLength = 50
            Me.columnadress_zip.MaxLength = 50
            Me.columnadress_city.MaxLength = 50
            Me.columnadress_country.MaxLength = 2
            Me.columndel_adress_street.MaxLength = 50
            Me.columndel_adress_zip.MaxLength = 50
            Me.columndel_adress_city.MaxLength = 50
            Me.columndel_adress_country.MaxLength = 2
            Me.columncustomersince.AllowDBNull = false
            Me.columnremarks.MaxLength = 2147483647
            Me.columnbankaccount.MaxLength = 50
            Me.columnbankiban.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCreditnotes_CompleteViewRow() As Creditnotes_CompleteViewRow
            Return CType(Me.NewRow,Creditnotes_CompleteViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Creditnotes_CompleteViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Creditnotes_CompleteViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Creditnotes_CompleteViewRowChanged(Me, New Creditnotes_CompleteViewRowChangeEvent(CType(e.Row,Creditnotes_CompleteViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Creditnotes_CompleteViewRowChanging(Me, New Creditnotes_CompleteViewRowChangeEvent(CType(e.Row,Creditnotes_CompleteViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Creditnotes_CompleteViewRowDeleted(Me, New Creditnotes_CompleteViewRowChangeEvent(CType(e.Row,Creditnotes_CompleteViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Creditnotes_CompleteViewRowDeleting(Me, New Creditnotes_CompleteViewRowChangeEvent(CType(e.Row,Creditnotes_CompleteViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCreditnotes_CompleteViewRow(ByVal row As Creditnotes_CompleteViewRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As simplyfactDBDataSet = New simplyfactDBDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Creditnotes_CompleteViewDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SubscriptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SubscriptionsRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columncustomer As Global.System.Data.DataColumn
        
        Private columnstartdate As Global.System.Data.DataColumn
        
        Private columnperiodcount As Global.System.Data.DataColumn
        
        Private columnintervalcount As Global.System.Data.DataColumn
        
        Private columnintervalkind As Global.System.Data.DataColumn
        
        Private columnpaytype As Global.System.Data.DataColumn
        
        Private columntopaywithindays As Global.System.Data.DataColumn
        
        Private columnautocreateinvoice As Global.System.Data.DataColumn
        
        Private columnautoinvoicecount As Global.System.Data.DataColumn
        
        Private columnautoinvoiceplusmin As Global.System.Data.DataColumn
        
        Private columnautoinvoiceprealertkind As Global.System.Data.DataColumn
        
        Private columntaxfree As Global.System.Data.DataColumn
        
        Private columnuseremark As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnoverruleprodprices As Global.System.Data.DataColumn
        
        Private columnoverruledperiodnetprice As Global.System.Data.DataColumn
        
        Private columnoverruledintervalnetpirce As Global.System.Data.DataColumn
        
        Private columnoverruledvat As Global.System.Data.DataColumn
        
        Private columnautoinvoiceprealertcount As Global.System.Data.DataColumn
        
        Private columnautoinvoicetimer As Global.System.Data.DataColumn
        
        Private columndirectdebit As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Subscriptions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property customerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property startdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstartdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property periodcountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiodcount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property intervalcountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnintervalcount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property intervalkindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnintervalkind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property paytypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaytype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property topaywithindaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntopaywithindays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property autocreateinvoiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnautocreateinvoice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property autoinvoicecountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnautoinvoicecount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property autoinvoiceplusminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnautoinvoiceplusmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property autoinvoiceprealertkindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnautoinvoiceprealertkind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property taxfreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntaxfree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property useremarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuseremark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property overruleprodpricesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoverruleprodprices
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property overruledperiodnetpriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoverruledperiodnetprice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property overruledintervalnetpirceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoverruledintervalnetpirce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property overruledvatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoverruledvat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property autoinvoiceprealertcountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnautoinvoiceprealertcount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property autoinvoicetimerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnautoinvoicetimer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property directdebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndirectdebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SubscriptionsRow
            Get
                Return CType(Me.Rows(index),SubscriptionsRow)
            End Get
        End Property
        
        Public Event SubscriptionsRowChanging As SubscriptionsRowChangeEventHandler
        
        Public Event SubscriptionsRowChanged As SubscriptionsRowChangeEventHandler
        
        Public Event SubscriptionsRowDeleting As SubscriptionsRowChangeEventHandler
        
        Public Event SubscriptionsRowDeleted As SubscriptionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSubscriptionsRow(ByVal row As SubscriptionsRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
