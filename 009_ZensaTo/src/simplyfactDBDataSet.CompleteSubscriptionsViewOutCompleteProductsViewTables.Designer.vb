Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CompleteSubscriptionsViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of CompleteSubscriptionsViewRow)
        
#If False Then 'the column fields stand already in simplyfactDBDataSet.SubscriptionExceptionsCompleteSubscriptionsViewTables.Designer.vb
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
        
        Private columnautoinvoiceprealertcount As Global.System.Data.DataColumn
        
        Private columnautoinvoiceprealertkind As Global.System.Data.DataColumn
        
        Private columntaxfree As Global.System.Data.DataColumn
        
        Private columnuseremark As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnoverruleprodprices As Global.System.Data.DataColumn
        
        Private columnoverruledperiodnetprice As Global.System.Data.DataColumn
        
        Private columnoverruledintervalnetpirce As Global.System.Data.DataColumn
        
        Private columnoverruledvat As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columnPayTypeName As Global.System.Data.DataColumn
        
        Private columnautoinvoicetimer As Global.System.Data.DataColumn
#End If
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCompleteSubscriptionsViewRow(ByVal id As Long, ByVal customer As Long, ByVal startdate As DateTime, ByVal periodcount As Integer, ByVal intervalcount As Integer, ByVal intervalkind As String, ByVal paytype As Long, ByVal topaywithindays As Integer, ByVal autocreateinvoice As Boolean, ByVal autoinvoicecount As Integer, ByVal autoinvoiceplusmin As Boolean, ByVal autoinvoiceprealertcount As Integer, ByVal autoinvoiceprealertkind As String, ByVal taxfree As Boolean, ByVal useremark As Boolean, ByVal remark As String, ByVal overruleprodprices As Boolean, ByVal overruledperiodnetprice As Decimal, ByVal overruledintervalnetpirce As Decimal, ByVal overruledvat As Double, ByVal name As String, ByVal PayTypeName As String, ByVal autoinvoicetimer As String) As CompleteSubscriptionsViewRow
            Dim rowCompleteSubscriptionsViewRow As CompleteSubscriptionsViewRow = CType(Me.NewRow,CompleteSubscriptionsViewRow)
            Dim columnValuesArray() As Object = New Object() {id, customer, startdate, periodcount, intervalcount, intervalkind, paytype, topaywithindays, autocreateinvoice, autoinvoicecount, autoinvoiceplusmin, autoinvoiceprealertcount, autoinvoiceprealertkind, taxfree, useremark, remark, overruleprodprices, overruledperiodnetprice, overruledintervalnetpirce, overruledvat, name, PayTypeName, autoinvoicetimer}
            rowCompleteSubscriptionsViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCompleteSubscriptionsViewRow)
            Return rowCompleteSubscriptionsViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As CompleteSubscriptionsViewRow
            Return CType(Me.Rows.Find(New Object() {id}),CompleteSubscriptionsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CompleteSubscriptionsViewDataTable = CType(MyBase.Clone,CompleteSubscriptionsViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CompleteSubscriptionsViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columncustomer = MyBase.Columns("customer")
            Me.columnstartdate = MyBase.Columns("startdate")
            Me.columnperiodcount = MyBase.Columns("periodcount")
            Me.columnintervalcount = MyBase.Columns("intervalcount")
            Me.columnintervalkind = MyBase.Columns("intervalkind")
            Me.columnpaytype = MyBase.Columns("paytype")
            Me.columntopaywithindays = MyBase.Columns("topaywithindays")
            Me.columnautocreateinvoice = MyBase.Columns("autocreateinvoice")
            Me.columnautoinvoicecount = MyBase.Columns("autoinvoicecount")
            Me.columnautoinvoiceplusmin = MyBase.Columns("autoinvoiceplusmin")
            Me.columnautoinvoiceprealertcount = MyBase.Columns("autoinvoiceprealertcount")
            Me.columnautoinvoiceprealertkind = MyBase.Columns("autoinvoiceprealertkind")
            Me.columntaxfree = MyBase.Columns("taxfree")
            Me.columnuseremark = MyBase.Columns("useremark")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnoverruleprodprices = MyBase.Columns("overruleprodprices")
            Me.columnoverruledperiodnetprice = MyBase.Columns("overruledperiodnetprice")
            Me.columnoverruledintervalnetpirce = MyBase.Columns("overruledintervalnetpirce")
            Me.columnoverruledvat = MyBase.Columns("overruledvat")
            Me.columnname = MyBase.Columns("name")
            Me.columnPayTypeName = MyBase.Columns("PayTypeName")
            Me.columnautoinvoicetimer = MyBase.Columns("autoinvoicetimer")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columncustomer = New Global.System.Data.DataColumn("customer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustomer)
            Me.columnstartdate = New Global.System.Data.DataColumn("startdate", GetType(DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstartdate)
            Me.columnperiodcount = New Global.System.Data.DataColumn("periodcount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiodcount)
            Me.columnintervalcount = New Global.System.Data.DataColumn("intervalcount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnintervalcount)
            Me.columnintervalkind = New Global.System.Data.DataColumn("intervalkind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnintervalkind)
            Me.columnpaytype = New Global.System.Data.DataColumn("paytype", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaytype)
            Me.columntopaywithindays = New Global.System.Data.DataColumn("topaywithindays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntopaywithindays)
            Me.columnautocreateinvoice = New Global.System.Data.DataColumn("autocreateinvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnautocreateinvoice)
            Me.columnautoinvoicecount = New Global.System.Data.DataColumn("autoinvoicecount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnautoinvoicecount)
            Me.columnautoinvoiceplusmin = New Global.System.Data.DataColumn("autoinvoiceplusmin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnautoinvoiceplusmin)
            Me.columnautoinvoiceprealertcount = New Global.System.Data.DataColumn("autoinvoiceprealertcount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnautoinvoiceprealertcount)
            Me.columnautoinvoiceprealertkind = New Global.System.Data.DataColumn("autoinvoiceprealertkind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnautoinvoiceprealertkind)
            Me.columntaxfree = New Global.System.Data.DataColumn("taxfree", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntaxfree)
            Me.columnuseremark = New Global.System.Data.DataColumn("useremark", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuseremark)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columnoverruleprodprices = New Global.System.Data.DataColumn("overruleprodprices", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoverruleprodprices)
            Me.columnoverruledperiodnetprice = New Global.System.Data.DataColumn("overruledperiodnetprice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoverruledperiodnetprice)
            Me.columnoverruledintervalnetpirce = New Global.System.Data.DataColumn("overruledintervalnetpirce", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoverruledintervalnetpirce)
            Me.columnoverruledvat = New Global.System.Data.DataColumn("overruledvat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoverruledvat)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columnPayTypeName = New Global.System.Data.DataColumn("PayTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayTypeName)
            Me.columnautoinvoicetimer = New Global.System.Data.DataColumn("autoinvoicetimer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnautoinvoicetimer)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columncustomer.AllowDBNull = false
            Me.columnstartdate.AllowDBNull = false
            Me.columnperiodcount.AllowDBNull = false
            Me.columnintervalcount.AllowDBNull = false
            Me.columnintervalkind.AllowDBNull = false
            Me.columnintervalkind.MaxLength = 50
            Me.columnpaytype.AllowDBNull = false
            Me.columntopaywithindays.AllowDBNull = false
            Me.columnautoinvoiceprealertkind.MaxLength = 50
            Me.columnremark.MaxLength = 2147483647
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columnPayTypeName.AllowDBNull = false
            Me.columnPayTypeName.MaxLength = 50
            Me.columnautoinvoicetimer.AllowDBNull = false
            Me.columnautoinvoicetimer.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCompleteSubscriptionsViewRow() As CompleteSubscriptionsViewRow
            Return CType(Me.NewRow,CompleteSubscriptionsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CompleteSubscriptionsViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CompleteSubscriptionsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CompleteSubscriptionsViewRowChanged(Me, New CompleteSubscriptionsViewRowChangeEvent(CType(e.Row,CompleteSubscriptionsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CompleteSubscriptionsViewRowChanging(Me, New CompleteSubscriptionsViewRowChangeEvent(CType(e.Row,CompleteSubscriptionsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CompleteSubscriptionsViewRowDeleted(Me, New CompleteSubscriptionsViewRowChangeEvent(CType(e.Row,CompleteSubscriptionsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CompleteSubscriptionsViewRowDeleting(Me, New CompleteSubscriptionsViewRowChangeEvent(CType(e.Row,CompleteSubscriptionsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCompleteSubscriptionsViewRow(ByVal row As CompleteSubscriptionsViewRow)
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
            attribute2.FixedValue = "CompleteSubscriptionsViewDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Out_CompleteProductsViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Out_CompleteProductsViewRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columninv_id As Global.System.Data.DataColumn
        
        Private columnin_prod_id As Global.System.Data.DataColumn
        
        Private columnquantity As Global.System.Data.DataColumn
        
        Private columnout_price As Global.System.Data.DataColumn
        
        Private columnout_tax As Global.System.Data.DataColumn
        
        Private columnInProd_id As Global.System.Data.DataColumn
        
        Private columnProd_id As Global.System.Data.DataColumn
        
        Private columncode As Global.System.Data.DataColumn
        
        Private columneancode As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columndescription As Global.System.Data.DataColumn
        
        Private columnnetinprice As Global.System.Data.DataColumn
        
        Private columnintaxrate As Global.System.Data.DataColumn
        
        Private columnnetoutprice As Global.System.Data.DataColumn
        
        Private columnouttaxrate As Global.System.Data.DataColumn
        
        Private columnwar_years As Global.System.Data.DataColumn
        
        Private columnwar_months As Global.System.Data.DataColumn
        
        Private columnwar_days As Global.System.Data.DataColumn
        
        Private columnnostockcount As Global.System.Data.DataColumn
        
        Private columnIn_Quantity As Global.System.Data.DataColumn
        
        Private columnserial As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnInProd_InvId As Global.System.Data.DataColumn
        
        Private columnInProd_netinprice As Global.System.Data.DataColumn
        
        Private columnInProd_intax As Global.System.Data.DataColumn
        
        Private columnmanual As Global.System.Data.DataColumn
        
        Private columnOutProd_remark As Global.System.Data.DataColumn
        
        Private columnOutProd_discount_amount As Global.System.Data.DataColumn
        
        Private columnOutProd_discount_percent As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Out_CompleteProductsView"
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
        Public ReadOnly Property inv_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninv_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property in_prod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnin_prod_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property quantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnquantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_taxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_tax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProd_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProd_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Prod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProd_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eancodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneancode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property netinpriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnetinprice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property intaxrateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnintaxrate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property netoutpriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnetoutprice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property outtaxrateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnouttaxrate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property war_yearsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwar_years
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property war_monthsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwar_months
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property war_daysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwar_days
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nostockcountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnostockcount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property In_QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn_Quantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property serialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProd_InvIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProd_InvId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProd_netinpriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProd_netinprice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProd_intaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProd_intax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property manualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmanual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_remark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_discount_amountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_discount_amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_discount_percentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_discount_percent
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Out_CompleteProductsViewRow
            Get
                Return CType(Me.Rows(index),Out_CompleteProductsViewRow)
            End Get
        End Property
        
        Public Event Out_CompleteProductsViewRowChanging As Out_CompleteProductsViewRowChangeEventHandler
        
        Public Event Out_CompleteProductsViewRowChanged As Out_CompleteProductsViewRowChangeEventHandler
        
        Public Event Out_CompleteProductsViewRowDeleting As Out_CompleteProductsViewRowChangeEventHandler
        
        Public Event Out_CompleteProductsViewRowDeleted As Out_CompleteProductsViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOut_CompleteProductsViewRow(ByVal row As Out_CompleteProductsViewRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
