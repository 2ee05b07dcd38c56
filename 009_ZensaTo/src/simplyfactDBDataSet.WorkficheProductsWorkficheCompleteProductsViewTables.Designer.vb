Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Workfiche_ProductsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Workfiche_ProductsRow)
        
        Public Event Workfiche_ProductsRowDeleting As Workfiche_ProductsRowChangeEventHandler
        
        Public Event Workfiche_ProductsRowDeleted As Workfiche_ProductsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkfiche_ProductsRow(ByVal row As Workfiche_ProductsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkfiche_ProductsRow(ByVal prod_id As Long, ByVal parentProductsRowByFK_Workfiche_Products_Workfiche_Products As ProductsRow, ByVal workfiche_id As Long, ByVal quantity As Double, ByVal net_out_price As Double, ByVal out_tax As Double, ByVal remark As String) As Workfiche_ProductsRow
            Dim rowWorkfiche_ProductsRow As Workfiche_ProductsRow = CType(Me.NewRow,Workfiche_ProductsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, prod_id, Nothing, workfiche_id, quantity, net_out_price, out_tax, remark}
            If (Not (parentProductsRowByFK_Workfiche_Products_Workfiche_Products) Is Nothing) Then
                columnValuesArray(2) = parentProductsRowByFK_Workfiche_Products_Workfiche_Products(0)
            End If
            rowWorkfiche_ProductsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkfiche_ProductsRow)
            Return rowWorkfiche_ProductsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As Workfiche_ProductsRow
            Return CType(Me.Rows.Find(New Object() {id}),Workfiche_ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Workfiche_ProductsDataTable = CType(MyBase.Clone,Workfiche_ProductsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Workfiche_ProductsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnprod_id = MyBase.Columns("prod_id")
            Me.columnin_prod_id = MyBase.Columns("in_prod_id")
            Me.columnworkfiche_id = MyBase.Columns("workfiche_id")
            Me.columnquantity = MyBase.Columns("quantity")
            Me.columnnet_out_price = MyBase.Columns("net_out_price")
            Me.columnout_tax = MyBase.Columns("out_tax")
            Me.columnremark = MyBase.Columns("remark")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnprod_id = New Global.System.Data.DataColumn("prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_id)
            Me.columnin_prod_id = New Global.System.Data.DataColumn("in_prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_prod_id)
            Me.columnworkfiche_id = New Global.System.Data.DataColumn("workfiche_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnworkfiche_id)
            Me.columnquantity = New Global.System.Data.DataColumn("quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquantity)
            Me.columnnet_out_price = New Global.System.Data.DataColumn("net_out_price", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnet_out_price)
            Me.columnout_tax = New Global.System.Data.DataColumn("out_tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_tax)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.ReadOnly = true
            Me.columnid.Unique = true
            Me.columnprod_id.AllowDBNull = false
            Me.columnremark.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWorkfiche_ProductsRow() As Workfiche_ProductsRow
            Return CType(Me.NewRow,Workfiche_ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Workfiche_ProductsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Workfiche_ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Workfiche_ProductsRowChangedEvent) Is Nothing) Then
                RaiseEvent Workfiche_ProductsRowChanged(Me, New Workfiche_ProductsRowChangeEvent(CType(e.Row,Workfiche_ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Workfiche_ProductsRowChangingEvent) Is Nothing) Then
                RaiseEvent Workfiche_ProductsRowChanging(Me, New Workfiche_ProductsRowChangeEvent(CType(e.Row,Workfiche_ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Workfiche_ProductsRowDeletedEvent) Is Nothing) Then
                RaiseEvent Workfiche_ProductsRowDeleted(Me, New Workfiche_ProductsRowChangeEvent(CType(e.Row,Workfiche_ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Workfiche_ProductsRowDeletingEvent) Is Nothing) Then
                RaiseEvent Workfiche_ProductsRowDeleting(Me, New Workfiche_ProductsRowChangeEvent(CType(e.Row,Workfiche_ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWorkfiche_ProductsRow(ByVal row As Workfiche_ProductsRow)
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
            attribute2.FixedValue = "Workfiche_ProductsDataTable"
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
    Partial Public Class Workfiche_CompleteProductsViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Workfiche_CompleteProductsViewRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnprod_id As Global.System.Data.DataColumn
        
        Private columnin_prod_id As Global.System.Data.DataColumn
        
        Private columnworkfiche_id As Global.System.Data.DataColumn
        
        Private columnquantity As Global.System.Data.DataColumn
        
        Private columnnet_out_price As Global.System.Data.DataColumn
        
        Private columnout_tax As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columninv_id As Global.System.Data.DataColumn
        
        Private columnInProductsQuantity As Global.System.Data.DataColumn
        
        Private columnserial As Global.System.Data.DataColumn
        
        Private columnnet_in_price As Global.System.Data.DataColumn
        
        Private columnin_tax As Global.System.Data.DataColumn
        
        Private columnInProductsRemark As Global.System.Data.DataColumn
        
        Private columnmanual As Global.System.Data.DataColumn
        
        Private columncode As Global.System.Data.DataColumn
        
        Private columneancode As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columndescription As Global.System.Data.DataColumn
        
        Private columnProductNetInPrice As Global.System.Data.DataColumn
        
        Private columnProductInTaxRate As Global.System.Data.DataColumn
        
        Private columnProductNetOutPrice As Global.System.Data.DataColumn
        
        Private columnProductOutTaxRate As Global.System.Data.DataColumn
        
        Private columnwar_years As Global.System.Data.DataColumn
        
        Private columnwar_months As Global.System.Data.DataColumn
        
        Private columnwar_days As Global.System.Data.DataColumn
        
        Private columnnostockcount As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Workfiche_CompleteProductsView"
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
        Public ReadOnly Property prod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprod_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property in_prod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnin_prod_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property workfiche_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnworkfiche_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property quantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnquantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property net_out_priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnet_out_price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_taxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_tax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property inv_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninv_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProductsQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProductsQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property serialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property net_in_priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnet_in_price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property in_taxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnin_tax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProductsRemarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProductsRemark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property manualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmanual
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
        Public ReadOnly Property ProductNetInPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductNetInPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductInTaxRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductInTaxRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductNetOutPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductNetOutPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductOutTaxRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductOutTaxRate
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Workfiche_CompleteProductsViewRow
            Get
                Return CType(Me.Rows(index),Workfiche_CompleteProductsViewRow)
            End Get
        End Property
        
        Public Event Workfiche_CompleteProductsViewRowChanging As Workfiche_CompleteProductsViewRowChangeEventHandler
        
        Public Event Workfiche_CompleteProductsViewRowChanged As Workfiche_CompleteProductsViewRowChangeEventHandler
        
        Public Event Workfiche_CompleteProductsViewRowDeleting As Workfiche_CompleteProductsViewRowChangeEventHandler
        
        Public Event Workfiche_CompleteProductsViewRowDeleted As Workfiche_CompleteProductsViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkfiche_CompleteProductsViewRow(ByVal row As Workfiche_CompleteProductsViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkfiche_CompleteProductsViewRow( _
                    ByVal id As Long,  _
                    ByVal prod_id As Long,  _
                    ByVal in_prod_id As Long,  _
                    ByVal workfiche_id As Long,  _
                    ByVal quantity As Double,  _
                    ByVal net_out_price As Double,  _
                    ByVal out_tax As Double,  _
                    ByVal remark As String,  _
                    ByVal inv_id As Long,  _
                    ByVal InProductsQuantity As Double,  _
                    ByVal serial As String,  _
                    ByVal net_in_price As Decimal,  _
                    ByVal in_tax As Double,  _
                    ByVal InProductsRemark As String,  _
                    ByVal manual As Boolean,  _
                    ByVal code As String,  _
                    ByVal eancode As String,  _
                    ByVal name As String,  _
                    ByVal description As String,  _
                    ByVal ProductNetInPrice As Double,  _
                    ByVal ProductInTaxRate As Double,  _
                    ByVal ProductNetOutPrice As Double,  _
                    ByVal ProductOutTaxRate As Double,  _
                    ByVal war_years As Decimal,  _
                    ByVal war_months As Decimal,  _
                    ByVal war_days As Decimal,  _
                    ByVal nostockcount As Boolean) As Workfiche_CompleteProductsViewRow
            Dim rowWorkfiche_CompleteProductsViewRow As Workfiche_CompleteProductsViewRow = CType(Me.NewRow,Workfiche_CompleteProductsViewRow)
            Dim columnValuesArray() As Object = New Object() {id, prod_id, in_prod_id, workfiche_id, quantity, net_out_price, out_tax, remark, inv_id, InProductsQuantity, serial, net_in_price, in_tax, InProductsRemark, manual, code, eancode, name, description, ProductNetInPrice, ProductInTaxRate, ProductNetOutPrice, ProductOutTaxRate, war_years, war_months, war_days, nostockcount}
            rowWorkfiche_CompleteProductsViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkfiche_CompleteProductsViewRow)
            Return rowWorkfiche_CompleteProductsViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As Workfiche_CompleteProductsViewRow
            Return CType(Me.Rows.Find(New Object() {id}),Workfiche_CompleteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Workfiche_CompleteProductsViewDataTable = CType(MyBase.Clone,Workfiche_CompleteProductsViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Workfiche_CompleteProductsViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnprod_id = MyBase.Columns("prod_id")
            Me.columnin_prod_id = MyBase.Columns("in_prod_id")
            Me.columnworkfiche_id = MyBase.Columns("workfiche_id")
            Me.columnquantity = MyBase.Columns("quantity")
            Me.columnnet_out_price = MyBase.Columns("net_out_price")
            Me.columnout_tax = MyBase.Columns("out_tax")
            Me.columnremark = MyBase.Columns("remark")
            Me.columninv_id = MyBase.Columns("inv_id")
            Me.columnInProductsQuantity = MyBase.Columns("InProductsQuantity")
            Me.columnserial = MyBase.Columns("serial")
            Me.columnnet_in_price = MyBase.Columns("net_in_price")
            Me.columnin_tax = MyBase.Columns("in_tax")
            Me.columnInProductsRemark = MyBase.Columns("InProductsRemark")
            Me.columnmanual = MyBase.Columns("manual")
            Me.columncode = MyBase.Columns("code")
            Me.columneancode = MyBase.Columns("eancode")
            Me.columnname = MyBase.Columns("name")
            Me.columndescription = MyBase.Columns("description")
            Me.columnProductNetInPrice = MyBase.Columns("ProductNetInPrice")
            Me.columnProductInTaxRate = MyBase.Columns("ProductInTaxRate")
            Me.columnProductNetOutPrice = MyBase.Columns("ProductNetOutPrice")
            Me.columnProductOutTaxRate = MyBase.Columns("ProductOutTaxRate")
            Me.columnwar_years = MyBase.Columns("war_years")
            Me.columnwar_months = MyBase.Columns("war_months")
            Me.columnwar_days = MyBase.Columns("war_days")
            Me.columnnostockcount = MyBase.Columns("nostockcount")
        End Sub
        
    End Class
    
End Class
