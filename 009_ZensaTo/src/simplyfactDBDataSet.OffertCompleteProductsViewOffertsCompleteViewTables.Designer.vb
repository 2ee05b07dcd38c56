Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Offert_CompleteProductsViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Offert_CompleteProductsViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnprod_id = New Global.System.Data.DataColumn("prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_id)
            Me.columnin_prod_id = New Global.System.Data.DataColumn("in_prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_prod_id)
            Me.columnoffert_id = New Global.System.Data.DataColumn("offert_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffert_id)
            Me.columnquantity = New Global.System.Data.DataColumn("quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquantity)
            Me.columnnet_out_price = New Global.System.Data.DataColumn("net_out_price", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnet_out_price)
            Me.columnout_tax = New Global.System.Data.DataColumn("out_tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_tax)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columninv_id = New Global.System.Data.DataColumn("inv_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninv_id)
            Me.columnin_quantity = New Global.System.Data.DataColumn("in_quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_quantity)
            Me.columnserial = New Global.System.Data.DataColumn("serial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserial)
            Me.columnin_product_netprice = New Global.System.Data.DataColumn("in_product_netprice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_product_netprice)
            Me.columnin_tax = New Global.System.Data.DataColumn("in_tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_tax)
            Me.columnin_prod_remark = New Global.System.Data.DataColumn("in_prod_remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_prod_remark)
            Me.columnmanual = New Global.System.Data.DataColumn("manual", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmanual)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columneancode = New Global.System.Data.DataColumn("eancode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneancode)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnproduct_netinprice = New Global.System.Data.DataColumn("product_netinprice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct_netinprice)
            Me.columnproduct_in_tax = New Global.System.Data.DataColumn("product_in_tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct_in_tax)
            Me.columnproduct_net_out = New Global.System.Data.DataColumn("product_net_out", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct_net_out)
            Me.columnproduct_out_tax = New Global.System.Data.DataColumn("product_out_tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct_out_tax)
            Me.columnwar_years = New Global.System.Data.DataColumn("war_years", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_years)
            Me.columnwar_months = New Global.System.Data.DataColumn("war_months", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_months)
            Me.columnnostockcount = New Global.System.Data.DataColumn("nostockcount", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnostockcount)
            Me.columnwar_days = New Global.System.Data.DataColumn("war_days", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_days)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnprod_id.AllowDBNull = false
            Me.columnremark.MaxLength = 255
            Me.columnserial.MaxLength = 50
            Me.columnin_prod_remark.MaxLength = 255
            Me.columncode.AllowDBNull = false
            Me.columncode.MaxLength = 50
            Me.columneancode.MaxLength = 50
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columndescription.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewOffert_CompleteProductsViewRow() As Offert_CompleteProductsViewRow
            Return CType(Me.NewRow,Offert_CompleteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Offert_CompleteProductsViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Offert_CompleteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Offert_CompleteProductsViewRowChangedEvent) Is Nothing) Then
                RaiseEvent Offert_CompleteProductsViewRowChanged(Me, New Offert_CompleteProductsViewRowChangeEvent(CType(e.Row,Offert_CompleteProductsViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Offert_CompleteProductsViewRowChangingEvent) Is Nothing) Then
                RaiseEvent Offert_CompleteProductsViewRowChanging(Me, New Offert_CompleteProductsViewRowChangeEvent(CType(e.Row,Offert_CompleteProductsViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Offert_CompleteProductsViewRowDeletedEvent) Is Nothing) Then
                RaiseEvent Offert_CompleteProductsViewRowDeleted(Me, New Offert_CompleteProductsViewRowChangeEvent(CType(e.Row,Offert_CompleteProductsViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Offert_CompleteProductsViewRowDeletingEvent) Is Nothing) Then
                RaiseEvent Offert_CompleteProductsViewRowDeleting(Me, New Offert_CompleteProductsViewRowChangeEvent(CType(e.Row,Offert_CompleteProductsViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOffert_CompleteProductsViewRow(ByVal row As Offert_CompleteProductsViewRow)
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
            attribute2.FixedValue = "Offert_CompleteProductsViewDataTable"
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
    Partial Public Class Offerts_CompleteViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Offerts_CompleteViewRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columncustomer As Global.System.Data.DataColumn
        
        Private columnorder_id As Global.System.Data.DataColumn
        
        Private columnoffert_date As Global.System.Data.DataColumn
        
        Private columnexp_date As Global.System.Data.DataColumn
        
        Private columnpercent_discount As Global.System.Data.DataColumn
        
        Private columnamount_discount As Global.System.Data.DataColumn
        
        Private columntaxfree As Global.System.Data.DataColumn
        
        Private columnuse_remark As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnenabled As Global.System.Data.DataColumn
        
        Private columncode As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columndutable As Global.System.Data.DataColumn
        
        Private columncontact As Global.System.Data.DataColumn
        
        Private columnvat As Global.System.Data.DataColumn
        
        Private columnadress_street As Global.System.Data.DataColumn
        
        Private columnadress_zip As Global.System.Data.DataColumn
        
        Private columnadress_city As Global.System.Data.DataColumn
        
        Private columnadress_country As Global.System.Data.DataColumn
        
        Private columndel_adress_street As Global.System.Data.DataColumn
        
        Private columndel_adress_zip As Global.System.Data.DataColumn
        
        Private columndel_adress_city As Global.System.Data.DataColumn
        
        Private columndel_adress_country As Global.System.Data.DataColumn
        
        Private columncustomersince As Global.System.Data.DataColumn
        
        Private columnsector As Global.System.Data.DataColumn
        
        Private columnremarks As Global.System.Data.DataColumn
        
        Private columnbankaccount As Global.System.Data.DataColumn
        
        Private columnbankiban As Global.System.Data.DataColumn
        
        Private columnbankbank As Global.System.Data.DataColumn
        
        Private columnpaymentmethod As Global.System.Data.DataColumn
        
        Private columnpaymentterm As Global.System.Data.DataColumn
        
        Private columnpaymentdiscount As Global.System.Data.DataColumn
        
        Private columnpaymenttax As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Offerts_CompleteView"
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
        Public ReadOnly Property order_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnorder_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property offert_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffert_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property exp_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexp_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property percent_discountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpercent_discount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property amount_discountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnamount_discount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property taxfreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntaxfree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property use_remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuse_remark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property enabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dutableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndutable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property contactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property adress_streetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadress_street
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property adress_zipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadress_zip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property adress_cityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadress_city
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property adress_countryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadress_country
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property del_adress_streetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndel_adress_street
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property del_adress_zipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndel_adress_zip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property del_adress_cityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndel_adress_city
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property del_adress_countryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndel_adress_country
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property customersinceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncustomersince
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sectorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsector
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bankaccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbankaccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bankibanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbankiban
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bankbankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbankbank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property paymentmethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaymentmethod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property paymenttermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaymentterm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property paymentdiscountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaymentdiscount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property paymenttaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaymenttax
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Offerts_CompleteViewRow
            Get
                Return CType(Me.Rows(index),Offerts_CompleteViewRow)
            End Get
        End Property
        
        Public Event Offerts_CompleteViewRowChanging As Offerts_CompleteViewRowChangeEventHandler
        
        Public Event Offerts_CompleteViewRowChanged As Offerts_CompleteViewRowChangeEventHandler
        
        Public Event Offerts_CompleteViewRowDeleting As Offerts_CompleteViewRowChangeEventHandler
        
        Public Event Offerts_CompleteViewRowDeleted As Offerts_CompleteViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOfferts_CompleteViewRow(ByVal row As Offerts_CompleteViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOfferts_CompleteViewRow( _
                    ByVal id As Long,  _
                    ByVal customer As Long,  _
                    ByVal order_id As Long,  _
                    ByVal offert_date As Date,  _
                    ByVal exp_date As Date,  _
                    ByVal percent_discount As Decimal,  _
                    ByVal amount_discount As Decimal,  _
                    ByVal taxfree As Boolean,  _
                    ByVal use_remark As Boolean,  _
                    ByVal remark As String,  _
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
                    ByVal paymenttax As Double) As Offerts_CompleteViewRow
            Dim rowOfferts_CompleteViewRow As Offerts_CompleteViewRow = CType(Me.NewRow,Offerts_CompleteViewRow)
            Dim columnValuesArray() As Object = New Object() {id, customer, order_id, offert_date, exp_date, percent_discount, amount_discount, taxfree, use_remark, remark, enabled, code, name, dutable, contact, vat, adress_street, adress_zip, adress_city, adress_country, del_adress_street, del_adress_zip, del_adress_city, del_adress_country, customersince, sector, remarks, bankaccount, bankiban, bankbank, paymentmethod, paymentterm, paymentdiscount, paymenttax}
            rowOfferts_CompleteViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOfferts_CompleteViewRow)
            Return rowOfferts_CompleteViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As Offerts_CompleteViewRow
            Return CType(Me.Rows.Find(New Object() {id}),Offerts_CompleteViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Offerts_CompleteViewDataTable = CType(MyBase.Clone,Offerts_CompleteViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Offerts_CompleteViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columncustomer = MyBase.Columns("customer")
            Me.columnorder_id = MyBase.Columns("order_id")
            Me.columnoffert_date = MyBase.Columns("offert_date")
            Me.columnexp_date = MyBase.Columns("exp_date")
            Me.columnpercent_discount = MyBase.Columns("percent_discount")
            Me.columnamount_discount = MyBase.Columns("amount_discount")
            Me.columntaxfree = MyBase.Columns("taxfree")
            Me.columnuse_remark = MyBase.Columns("use_remark")
            Me.columnremark = MyBase.Columns("remark")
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
        End Sub
        
    End Class
    
End Class
