Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class StockOutViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of StockOutViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AvailableQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvailableQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property in_taxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnin_tax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark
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
        Public ReadOnly Property nostockcountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnostockcount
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As StockOutViewRow
            Get
                Return CType(Me.Rows(index),StockOutViewRow)
            End Get
        End Property
        
        Public Event StockOutViewRowChanging As StockOutViewRowChangeEventHandler
        
        Public Event StockOutViewRowChanged As StockOutViewRowChangeEventHandler
        
        Public Event StockOutViewRowDeleting As StockOutViewRowChangeEventHandler
        
        Public Event StockOutViewRowDeleted As StockOutViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddStockOutViewRow(ByVal row As StockOutViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddStockOutViewRow( _
                    ByVal id As Long,  _
                    ByVal quantity As Double,  _
                    ByVal SoldProducts As Double,  _
                    ByVal CreditProductsQuantity As Double,  _
                    ByVal AvailableQuantity As Decimal,  _
                    ByVal in_tax As Double,  _
                    ByVal remark As String,  _
                    ByVal manual As Boolean,  _
                    ByVal code As String,  _
                    ByVal eancode As String,  _
                    ByVal name As String,  _
                    ByVal description As String,  _
                    ByVal nostockcount As Boolean,  _
                    ByVal serial As String,  _
                    ByVal net_in_price As Double) As StockOutViewRow
            Dim rowStockOutViewRow As StockOutViewRow = CType(Me.NewRow,StockOutViewRow)
            Dim columnValuesArray() As Object = New Object() {id, quantity, SoldProducts, CreditProductsQuantity, AvailableQuantity, in_tax, remark, manual, code, eancode, name, description, nostockcount, serial, net_in_price}
            rowStockOutViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStockOutViewRow)
            Return rowStockOutViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StockOutViewDataTable = CType(MyBase.Clone,StockOutViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StockOutViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnquantity = MyBase.Columns("quantity")
            Me.columnSoldProducts = MyBase.Columns("SoldProducts")
            Me.columnCreditProductsQuantity = MyBase.Columns("CreditProductsQuantity")
            Me.columnAvailableQuantity = MyBase.Columns("AvailableQuantity")
            Me.columnin_tax = MyBase.Columns("in_tax")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnmanual = MyBase.Columns("manual")
            Me.columncode = MyBase.Columns("code")
            Me.columneancode = MyBase.Columns("eancode")
            Me.columnname = MyBase.Columns("name")
            Me.columndescription = MyBase.Columns("description")
            Me.columnnostockcount = MyBase.Columns("nostockcount")
            Me.columnserial = MyBase.Columns("serial")
            Me.columnnet_in_price = MyBase.Columns("net_in_price")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnquantity = New Global.System.Data.DataColumn("quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquantity)
            Me.columnSoldProducts = New Global.System.Data.DataColumn("SoldProducts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoldProducts)
            Me.columnCreditProductsQuantity = New Global.System.Data.DataColumn("CreditProductsQuantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditProductsQuantity)
            Me.columnAvailableQuantity = New Global.System.Data.DataColumn("AvailableQuantity", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvailableQuantity)
            Me.columnin_tax = New Global.System.Data.DataColumn("in_tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_tax)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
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
            Me.columnnostockcount = New Global.System.Data.DataColumn("nostockcount", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnostockcount)
            Me.columnserial = New Global.System.Data.DataColumn("serial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserial)
            Me.columnnet_in_price = New Global.System.Data.DataColumn("net_in_price", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnet_in_price)
            Me.columnid.AllowDBNull = false
            Me.columnSoldProducts.ReadOnly = true
            Me.columnCreditProductsQuantity.ReadOnly = true
            Me.columnAvailableQuantity.ReadOnly = true
            Me.columnremark.MaxLength = 255
            Me.columncode.AllowDBNull = false
            Me.columncode.MaxLength = 50
            Me.columneancode.MaxLength = 50
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columndescription.MaxLength = 2147483647
            Me.columnserial.MaxLength = 50
            Me.columnnet_in_price.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewStockOutViewRow() As StockOutViewRow
            Return CType(Me.NewRow,StockOutViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StockOutViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(StockOutViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.StockOutViewRowChangedEvent) Is Nothing) Then
                RaiseEvent StockOutViewRowChanged(Me, New StockOutViewRowChangeEvent(CType(e.Row,StockOutViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.StockOutViewRowChangingEvent) Is Nothing) Then
                RaiseEvent StockOutViewRowChanging(Me, New StockOutViewRowChangeEvent(CType(e.Row,StockOutViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.StockOutViewRowDeletedEvent) Is Nothing) Then
                RaiseEvent StockOutViewRowDeleted(Me, New StockOutViewRowChangeEvent(CType(e.Row,StockOutViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.StockOutViewRowDeletingEvent) Is Nothing) Then
                RaiseEvent StockOutViewRowDeleting(Me, New StockOutViewRowChangeEvent(CType(e.Row,StockOutViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStockOutViewRow(ByVal row As StockOutViewRow)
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
            attribute2.FixedValue = "StockOutViewDataTable"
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
    Partial Public Class StockProductsViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of StockProductsViewRow)
        
        Private columnid As Global.System.Data.DataColumn
        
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
        
        Private columnTotalInProducts As Global.System.Data.DataColumn
        
        Private columnTotalOutProducts As Global.System.Data.DataColumn
        
        Private columnCreditProductsQuantity As Global.System.Data.DataColumn
        
        Private columnTotalAvailable As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "StockProductsView"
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
        Public ReadOnly Property TotalInProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalInProducts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalOutProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalOutProducts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditProductsQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditProductsQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalAvailable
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As StockProductsViewRow
            Get
                Return CType(Me.Rows(index),StockProductsViewRow)
            End Get
        End Property
        
        Public Event StockProductsViewRowChanging As StockProductsViewRowChangeEventHandler
        
        Public Event StockProductsViewRowChanged As StockProductsViewRowChangeEventHandler
        
        Public Event StockProductsViewRowDeleting As StockProductsViewRowChangeEventHandler
        
        Public Event StockProductsViewRowDeleted As StockProductsViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddStockProductsViewRow(ByVal row As StockProductsViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddStockProductsViewRow( _
                    ByVal code As String,  _
                    ByVal eancode As String,  _
                    ByVal name As String,  _
                    ByVal description As String,  _
                    ByVal netinprice As Double,  _
                    ByVal intaxrate As Double,  _
                    ByVal netoutprice As Double,  _
                    ByVal outtaxrate As Double,  _
                    ByVal war_years As Decimal,  _
                    ByVal war_months As Decimal,  _
                    ByVal war_days As Decimal,  _
                    ByVal nostockcount As Boolean,  _
                    ByVal TotalInProducts As Double,  _
                    ByVal TotalOutProducts As Double,  _
                    ByVal CreditProductsQuantity As Double,  _
                    ByVal TotalAvailable As Double) As StockProductsViewRow
            Dim rowStockProductsViewRow As StockProductsViewRow = CType(Me.NewRow,StockProductsViewRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, code, eancode, name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount, TotalInProducts, TotalOutProducts, CreditProductsQuantity, TotalAvailable}
            rowStockProductsViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStockProductsViewRow)
            Return rowStockProductsViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As StockProductsViewRow
            Return CType(Me.Rows.Find(New Object() {id}),StockProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StockProductsViewDataTable = CType(MyBase.Clone,StockProductsViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StockProductsViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columncode = MyBase.Columns("code")
            Me.columneancode = MyBase.Columns("eancode")
            Me.columnname = MyBase.Columns("name")
            Me.columndescription = MyBase.Columns("description")
            Me.columnnetinprice = MyBase.Columns("netinprice")
            Me.columnintaxrate = MyBase.Columns("intaxrate")
            Me.columnnetoutprice = MyBase.Columns("netoutprice")
            Me.columnouttaxrate = MyBase.Columns("outtaxrate")
            Me.columnwar_years = MyBase.Columns("war_years")
            Me.columnwar_months = MyBase.Columns("war_months")
            Me.columnwar_days = MyBase.Columns("war_days")
            Me.columnnostockcount = MyBase.Columns("nostockcount")
            Me.columnTotalInProducts = MyBase.Columns("TotalInProducts")
            Me.columnTotalOutProducts = MyBase.Columns("TotalOutProducts")
            Me.columnCreditProductsQuantity = MyBase.Columns("CreditProductsQuantity")
            Me.columnTotalAvailable = MyBase.Columns("TotalAvailable")
        End Sub
        
    End Class
    
End Class
