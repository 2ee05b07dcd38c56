Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Order_CompleteProductsViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Order_CompleteProductsViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnprod_id = New Global.System.Data.DataColumn("prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_id)
            Me.columnin_prod_id = New Global.System.Data.DataColumn("in_prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_prod_id)
            Me.columnorder_id = New Global.System.Data.DataColumn("order_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorder_id)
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
            Me.columnwar_days = New Global.System.Data.DataColumn("war_days", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_days)
            Me.columnnostockcount = New Global.System.Data.DataColumn("nostockcount", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnostockcount)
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
        Public Function NewOrder_CompleteProductsViewRow() As Order_CompleteProductsViewRow
            Return CType(Me.NewRow,Order_CompleteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Order_CompleteProductsViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Order_CompleteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Order_CompleteProductsViewRowChangedEvent) Is Nothing) Then
                RaiseEvent Order_CompleteProductsViewRowChanged(Me, New Order_CompleteProductsViewRowChangeEvent(CType(e.Row,Order_CompleteProductsViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Order_CompleteProductsViewRowChangingEvent) Is Nothing) Then
                RaiseEvent Order_CompleteProductsViewRowChanging(Me, New Order_CompleteProductsViewRowChangeEvent(CType(e.Row,Order_CompleteProductsViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Order_CompleteProductsViewRowDeletedEvent) Is Nothing) Then
                RaiseEvent Order_CompleteProductsViewRowDeleted(Me, New Order_CompleteProductsViewRowChangeEvent(CType(e.Row,Order_CompleteProductsViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Order_CompleteProductsViewRowDeletingEvent) Is Nothing) Then
                RaiseEvent Order_CompleteProductsViewRowDeleting(Me, New Order_CompleteProductsViewRowChangeEvent(CType(e.Row,Order_CompleteProductsViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOrder_CompleteProductsViewRow(ByVal row As Order_CompleteProductsViewRow)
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
            attribute2.FixedValue = "Order_CompleteProductsViewDataTable"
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Orders_CompleteViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Orders_CompleteViewRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columncustomer As Global.System.Data.DataColumn
        
        Private columnorder_date As Global.System.Data.DataColumn
        
        Private columnexpectation_date As Global.System.Data.DataColumn
        
        Private columnpercent_discount As Global.System.Data.DataColumn
        
        Private columnamount_discount As Global.System.Data.DataColumn
        
        Private columntaxfree As Global.System.Data.DataColumn
        
        Private columnuse_remark As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columndelivered As Global.System.Data.DataColumn
        
        Private columndeliverynote_id As Global.System.Data.DataColumn
        
        Private columninvoice_id As Global.System.Data.DataColumn
        
        Private columnprepaid As Global.System.Data.DataColumn
        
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
        
        Private columnisprepaid As Global.System.Data.DataColumn
        
        Private columnprepaid_date As Global.System.Data.DataColumn
        
        Private columnprepaid_paymenttype As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Orders_CompleteView"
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
        Public ReadOnly Property order_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnorder_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expectation_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpectation_date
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
        Public ReadOnly Property deliveredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndelivered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property deliverynote_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndeliverynote_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property invoice_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninvoice_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prepaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprepaid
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property isprepaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnisprepaid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prepaid_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprepaid_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prepaid_paymenttypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprepaid_paymenttype
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Orders_CompleteViewRow
            Get
                Return CType(Me.Rows(index),Orders_CompleteViewRow)
            End Get
        End Property
        
        Public Event Orders_CompleteViewRowChanging As Orders_CompleteViewRowChangeEventHandler
        
        Public Event Orders_CompleteViewRowChanged As Orders_CompleteViewRowChangeEventHandler
        
        Public Event Orders_CompleteViewRowDeleting As Orders_CompleteViewRowChangeEventHandler
        
        Public Event Orders_CompleteViewRowDeleted As Orders_CompleteViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOrders_CompleteViewRow(ByVal row As Orders_CompleteViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOrders_CompleteViewRow(ByVal id As Long, ByVal customer As Long, ByVal order_date As Date, ByVal expectation_date As Date, ByVal percent_discount As Decimal, ByVal amount_discount As Decimal, ByVal taxfree As Boolean, ByVal use_remark As Boolean, ByVal remark As String, ByVal delivered As Boolean, ByVal deliverynote_id As Long, ByVal invoice_id As Long, ByVal prepaid As Decimal, ByVal enabled As Boolean, ByVal code As String, ByVal name As String, ByVal dutable As Boolean, ByVal contact As String, ByVal vat As String, ByVal adress_street As String, ByVal adress_zip As String, ByVal adress_city As String, ByVal adress_country As String, ByVal del_adress_street As String, ByVal del_adress_zip As String, ByVal del_adress_city As String, ByVal del_adress_country As String, ByVal customersince As Date, ByVal sector As Long, ByVal remarks As String, ByVal bankaccount As String, ByVal bankiban As String, ByVal bankbank As Long, ByVal paymentmethod As Long, ByVal paymentterm As Integer, ByVal paymentdiscount As Double, ByVal paymenttax As Double, ByVal isprepaid As Boolean, ByVal prepaid_date As Date, ByVal prepaid_paymenttype As Long) As Orders_CompleteViewRow
            Dim rowOrders_CompleteViewRow As Orders_CompleteViewRow = CType(Me.NewRow,Orders_CompleteViewRow)
            Dim columnValuesArray() As Object = New Object() {id, customer, order_date, expectation_date, percent_discount, amount_discount, taxfree, use_remark, remark, delivered, deliverynote_id, invoice_id, prepaid, enabled, code, name, dutable, contact, vat, adress_street, adress_zip, adress_city, adress_country, del_adress_street, del_adress_zip, del_adress_city, del_adress_country, customersince, sector, remarks, bankaccount, bankiban, bankbank, paymentmethod, paymentterm, paymentdiscount, paymenttax, isprepaid, prepaid_date, prepaid_paymenttype}
            rowOrders_CompleteViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOrders_CompleteViewRow)
            Return rowOrders_CompleteViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As Orders_CompleteViewRow
            Return CType(Me.Rows.Find(New Object() {id}),Orders_CompleteViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Orders_CompleteViewDataTable = CType(MyBase.Clone,Orders_CompleteViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Orders_CompleteViewDataTable()
        End Function
        
    End Class
    
End Class
