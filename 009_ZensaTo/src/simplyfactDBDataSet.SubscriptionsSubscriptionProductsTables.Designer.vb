Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SubscriptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SubscriptionsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSubscriptionsRow(ByVal id As Long, ByVal parentCustomersRowByFK_Subscriptions_Customers As CustomersRow, ByVal startdate As Date, ByVal periodcount As Integer, ByVal intervalcount As Integer, ByVal intervalkind As String, ByVal parentPaymentTypesRowByFK_Subscriptions_PaymentTypes As PaymentTypesRow, ByVal topaywithindays As Integer, ByVal autocreateinvoice As Boolean, ByVal autoinvoicecount As Integer, ByVal autoinvoiceplusmin As Boolean, ByVal autoinvoiceprealertkind As String, ByVal taxfree As Boolean, ByVal useremark As Boolean, ByVal remark As String, ByVal overruleprodprices As Boolean, ByVal overruledperiodnetprice As Decimal, ByVal overruledintervalnetpirce As Decimal, ByVal overruledvat As Double, ByVal autoinvoiceprealertcount As Integer, ByVal autoinvoicetimer As String, ByVal directdebit As Long) As SubscriptionsRow
            Dim rowSubscriptionsRow As SubscriptionsRow = CType(Me.NewRow,SubscriptionsRow)
            Dim columnValuesArray() As Object = New Object() {id, Nothing, startdate, periodcount, intervalcount, intervalkind, Nothing, topaywithindays, autocreateinvoice, autoinvoicecount, autoinvoiceplusmin, autoinvoiceprealertkind, taxfree, useremark, remark, overruleprodprices, overruledperiodnetprice, overruledintervalnetpirce, overruledvat, autoinvoiceprealertcount, autoinvoicetimer, directdebit}
            If (Not (parentCustomersRowByFK_Subscriptions_Customers) Is Nothing) Then
                columnValuesArray(1) = parentCustomersRowByFK_Subscriptions_Customers(0)
            End If
            If (Not (parentPaymentTypesRowByFK_Subscriptions_PaymentTypes) Is Nothing) Then
                columnValuesArray(6) = parentPaymentTypesRowByFK_Subscriptions_PaymentTypes(0)
            End If
            rowSubscriptionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSubscriptionsRow)
            Return rowSubscriptionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As SubscriptionsRow
            Return CType(Me.Rows.Find(New Object() {id}),SubscriptionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SubscriptionsDataTable = CType(MyBase.Clone,SubscriptionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SubscriptionsDataTable()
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
            Me.columnautoinvoiceprealertkind = MyBase.Columns("autoinvoiceprealertkind")
            Me.columntaxfree = MyBase.Columns("taxfree")
            Me.columnuseremark = MyBase.Columns("useremark")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnoverruleprodprices = MyBase.Columns("overruleprodprices")
            Me.columnoverruledperiodnetprice = MyBase.Columns("overruledperiodnetprice")
            Me.columnoverruledintervalnetpirce = MyBase.Columns("overruledintervalnetpirce")
            Me.columnoverruledvat = MyBase.Columns("overruledvat")
            Me.columnautoinvoiceprealertcount = MyBase.Columns("autoinvoiceprealertcount")
            Me.columnautoinvoicetimer = MyBase.Columns("autoinvoicetimer")
            Me.columndirectdebit = MyBase.Columns("directdebit")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columncustomer = New Global.System.Data.DataColumn("customer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustomer)
            Me.columnstartdate = New Global.System.Data.DataColumn("startdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnautoinvoiceprealertcount = New Global.System.Data.DataColumn("autoinvoiceprealertcount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnautoinvoiceprealertcount)
            Me.columnautoinvoicetimer = New Global.System.Data.DataColumn("autoinvoicetimer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnautoinvoicetimer)
            Me.columndirectdebit = New Global.System.Data.DataColumn("directdebit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndirectdebit)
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
            Me.columnautoinvoicetimer.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSubscriptionsRow() As SubscriptionsRow
            Return CType(Me.NewRow,SubscriptionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SubscriptionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SubscriptionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SubscriptionsRowChangedEvent) Is Nothing) Then
                RaiseEvent SubscriptionsRowChanged(Me, New SubscriptionsRowChangeEvent(CType(e.Row,SubscriptionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SubscriptionsRowChangingEvent) Is Nothing) Then
                RaiseEvent SubscriptionsRowChanging(Me, New SubscriptionsRowChangeEvent(CType(e.Row,SubscriptionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SubscriptionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent SubscriptionsRowDeleted(Me, New SubscriptionsRowChangeEvent(CType(e.Row,SubscriptionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SubscriptionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent SubscriptionsRowDeleting(Me, New SubscriptionsRowChangeEvent(CType(e.Row,SubscriptionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSubscriptionsRow(ByVal row As SubscriptionsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As simplyfactDBDataSet = New simplyfactDBDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SubscriptionsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        
        Private Sub SubscriptionsDataTable_SubscriptionsRowChanging(ByVal sender As Object, ByVal e As SubscriptionsRowChangeEvent) Handles Me.SubscriptionsRowChanging
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Subscription_ProductsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Subscription_ProductsRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnsubscription_id As Global.System.Data.DataColumn
        
        Private columnproduct_id As Global.System.Data.DataColumn
        
        Private columnquantity As Global.System.Data.DataColumn
        
        Private columntax As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnnet_price As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Subscription_Products"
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
        Public ReadOnly Property subscription_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubscription_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property product_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property quantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnquantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property taxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property net_priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnet_price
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Subscription_ProductsRow
            Get
                Return CType(Me.Rows(index),Subscription_ProductsRow)
            End Get
        End Property
        
        Public Event Subscription_ProductsRowChanging As Subscription_ProductsRowChangeEventHandler
        
        Public Event Subscription_ProductsRowChanged As Subscription_ProductsRowChangeEventHandler
        
        Public Event Subscription_ProductsRowDeleting As Subscription_ProductsRowChangeEventHandler
        
        Public Event Subscription_ProductsRowDeleted As Subscription_ProductsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSubscription_ProductsRow(ByVal row As Subscription_ProductsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSubscription_ProductsRow(ByVal subscription_id As Long, ByVal parentProductsRowByFK_Subscription_Products_Products As ProductsRow, ByVal quantity As Double, ByVal tax As Double, ByVal remark As String, ByVal net_price As Decimal) As Subscription_ProductsRow
            Dim rowSubscription_ProductsRow As Subscription_ProductsRow = CType(Me.NewRow,Subscription_ProductsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, subscription_id, Nothing, quantity, tax, remark, net_price}
            If (Not (parentProductsRowByFK_Subscription_Products_Products) Is Nothing) Then
                columnValuesArray(2) = parentProductsRowByFK_Subscription_Products_Products(0)
            End If
            rowSubscription_ProductsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSubscription_ProductsRow)
            Return rowSubscription_ProductsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As Subscription_ProductsRow
            Return CType(Me.Rows.Find(New Object() {id}),Subscription_ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Subscription_ProductsDataTable = CType(MyBase.Clone,Subscription_ProductsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Subscription_ProductsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnsubscription_id = MyBase.Columns("subscription_id")
            Me.columnproduct_id = MyBase.Columns("product_id")
            Me.columnquantity = MyBase.Columns("quantity")
            Me.columntax = MyBase.Columns("tax")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnnet_price = MyBase.Columns("net_price")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnsubscription_id = New Global.System.Data.DataColumn("subscription_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubscription_id)
            Me.columnproduct_id = New Global.System.Data.DataColumn("product_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct_id)
            Me.columnquantity = New Global.System.Data.DataColumn("quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquantity)
            Me.columntax = New Global.System.Data.DataColumn("tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntax)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columnnet_price = New Global.System.Data.DataColumn("net_price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnet_price)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AllowDBNull = false
            Me.columnid.ReadOnly = true
            Me.columnid.Unique = true
            Me.columnsubscription_id.AllowDBNull = false
            Me.columnproduct_id.AllowDBNull = false
            Me.columnremark.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSubscription_ProductsRow() As Subscription_ProductsRow
            Return CType(Me.NewRow,Subscription_ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Subscription_ProductsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Subscription_ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Subscription_ProductsRowChangedEvent) Is Nothing) Then
                RaiseEvent Subscription_ProductsRowChanged(Me, New Subscription_ProductsRowChangeEvent(CType(e.Row,Subscription_ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Subscription_ProductsRowChangingEvent) Is Nothing) Then
                RaiseEvent Subscription_ProductsRowChanging(Me, New Subscription_ProductsRowChangeEvent(CType(e.Row,Subscription_ProductsRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
