Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class StockViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of StockViewRow)
        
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
        Public ReadOnly Property inv_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninv_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property quantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnquantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property serialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserial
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
        Public ReadOnly Property OutProd_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_InvidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_Invid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property in_prod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnin_prod_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_Quantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_taxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_tax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_RemarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_Remark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_prod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_prod_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property net_priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnet_price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property taxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntax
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
        Public ReadOnly Property nostockcountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnostockcount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCreditQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCreditQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property net_in_priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnet_in_price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutTotalNetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutTotalNet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutTotalVatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutTotalVat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutTotalCompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutTotalComplete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InTotalNetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInTotalNet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InTotalVatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInTotalVat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InTotalCompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInTotalComplete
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As StockViewRow
            Get
                Return CType(Me.Rows(index),StockViewRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddStockViewRow(ByVal row As StockViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddStockViewRow( _
                    ByVal id As Long,  _
                    ByVal prod_id As Long,  _
                    ByVal inv_id As Long,  _
                    ByVal quantity As Double,  _
                    ByVal serial As String,  _
                    ByVal in_tax As Double,  _
                    ByVal remark As String,  _
                    ByVal manual As Boolean,  _
                    ByVal OutProd_Id As Long,  _
                    ByVal OutProd_Invid As Long,  _
                    ByVal in_prod_id As Long,  _
                    ByVal OutProd_Quantity As Double,  _
                    ByVal out_tax As Decimal,  _
                    ByVal OutProd_Remark As String,  _
                    ByVal out_prod_id As Long,  _
                    ByVal net_price As Decimal,  _
                    ByVal tax As Double,  _
                    ByVal code As String,  _
                    ByVal eancode As String,  _
                    ByVal name As String,  _
                    ByVal description As String,  _
                    ByVal netoutprice As Double,  _
                    ByVal outtaxrate As Double,  _
                    ByVal nostockcount As Boolean,  _
                    ByVal TotalCreditQuantity As Double,  _
                    ByVal net_in_price As Decimal,  _
                    ByVal out_price As Decimal,  _
                    ByVal OutTotalNet As Decimal,  _
                    ByVal OutTotalVat As Decimal,  _
                    ByVal OutTotalComplete As Decimal,  _
                    ByVal InTotalNet As Decimal,  _
                    ByVal InTotalVat As Decimal,  _
                    ByVal InTotalComplete As Decimal) As StockViewRow
            Dim rowStockViewRow As StockViewRow = CType(Me.NewRow,StockViewRow)
            Dim columnValuesArray() As Object = New Object() {id, prod_id, inv_id, quantity, serial, in_tax, remark, manual, OutProd_Id, OutProd_Invid, in_prod_id, OutProd_Quantity, out_tax, OutProd_Remark, out_prod_id, net_price, tax, code, eancode, name, description, netoutprice, outtaxrate, nostockcount, TotalCreditQuantity, net_in_price, out_price, OutTotalNet, OutTotalVat, OutTotalComplete, InTotalNet, InTotalVat, InTotalComplete}
            rowStockViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStockViewRow)
            Return rowStockViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StockViewDataTable = CType(MyBase.Clone,StockViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StockViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnprod_id = MyBase.Columns("prod_id")
            Me.columninv_id = MyBase.Columns("inv_id")
            Me.columnquantity = MyBase.Columns("quantity")
            Me.columnserial = MyBase.Columns("serial")
            Me.columnin_tax = MyBase.Columns("in_tax")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnmanual = MyBase.Columns("manual")
            Me.columnOutProd_Id = MyBase.Columns("OutProd_Id")
            Me.columnOutProd_Invid = MyBase.Columns("OutProd_Invid")
            Me.columnin_prod_id = MyBase.Columns("in_prod_id")
            Me.columnOutProd_Quantity = MyBase.Columns("OutProd_Quantity")
            Me.columnout_tax = MyBase.Columns("out_tax")
            Me.columnOutProd_Remark = MyBase.Columns("OutProd_Remark")
            Me.columnout_prod_id = MyBase.Columns("out_prod_id")
            Me.columnnet_price = MyBase.Columns("net_price")
            Me.columntax = MyBase.Columns("tax")
            Me.columncode = MyBase.Columns("code")
            Me.columneancode = MyBase.Columns("eancode")
            Me.columnname = MyBase.Columns("name")
            Me.columndescription = MyBase.Columns("description")
            Me.columnnetoutprice = MyBase.Columns("netoutprice")
            Me.columnouttaxrate = MyBase.Columns("outtaxrate")
            Me.columnnostockcount = MyBase.Columns("nostockcount")
            Me.columnTotalCreditQuantity = MyBase.Columns("TotalCreditQuantity")
            Me.columnnet_in_price = MyBase.Columns("net_in_price")
            Me.columnout_price = MyBase.Columns("out_price")
            Me.columnOutTotalNet = MyBase.Columns("OutTotalNet")
            Me.columnOutTotalVat = MyBase.Columns("OutTotalVat")
            Me.columnOutTotalComplete = MyBase.Columns("OutTotalComplete")
            Me.columnInTotalNet = MyBase.Columns("InTotalNet")
            Me.columnInTotalVat = MyBase.Columns("InTotalVat")
            Me.columnInTotalComplete = MyBase.Columns("InTotalComplete")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnprod_id = New Global.System.Data.DataColumn("prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_id)
            Me.columninv_id = New Global.System.Data.DataColumn("inv_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninv_id)
            Me.columnquantity = New Global.System.Data.DataColumn("quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquantity)
            Me.columnserial = New Global.System.Data.DataColumn("serial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserial)
            Me.columnin_tax = New Global.System.Data.DataColumn("in_tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_tax)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columnmanual = New Global.System.Data.DataColumn("manual", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmanual)
            Me.columnOutProd_Id = New Global.System.Data.DataColumn("OutProd_Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutProd_Id)
            Me.columnOutProd_Invid = New Global.System.Data.DataColumn("OutProd_Invid", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutProd_Invid)
            Me.columnin_prod_id = New Global.System.Data.DataColumn("in_prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_prod_id)
            Me.columnOutProd_Quantity = New Global.System.Data.DataColumn("OutProd_Quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutProd_Quantity)
            Me.columnout_tax = New Global.System.Data.DataColumn("out_tax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_tax)
            Me.columnOutProd_Remark = New Global.System.Data.DataColumn("OutProd_Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutProd_Remark)
            Me.columnout_prod_id = New Global.System.Data.DataColumn("out_prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_prod_id)
            Me.columnnet_price = New Global.System.Data.DataColumn("net_price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnet_price)
            Me.columntax = New Global.System.Data.DataColumn("tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntax)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columneancode = New Global.System.Data.DataColumn("eancode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneancode)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnnetoutprice = New Global.System.Data.DataColumn("netoutprice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnetoutprice)
            Me.columnouttaxrate = New Global.System.Data.DataColumn("outtaxrate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnouttaxrate)
            Me.columnnostockcount = New Global.System.Data.DataColumn("nostockcount", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnostockcount)
            Me.columnTotalCreditQuantity = New Global.System.Data.DataColumn("TotalCreditQuantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCreditQuantity)
            Me.columnnet_in_price = New Global.System.Data.DataColumn("net_in_price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnet_in_price)
            Me.columnout_price = New Global.System.Data.DataColumn("out_price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_price)
            Me.columnOutTotalNet = New Global.System.Data.DataColumn("OutTotalNet", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutTotalNet)
            Me.columnOutTotalVat = New Global.System.Data.DataColumn("OutTotalVat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutTotalVat)
            Me.columnOutTotalComplete = New Global.System.Data.DataColumn("OutTotalComplete", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutTotalComplete)
            Me.columnInTotalNet = New Global.System.Data.DataColumn("InTotalNet", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInTotalNet)
            Me.columnInTotalVat = New Global.System.Data.DataColumn("InTotalVat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInTotalVat)
            Me.columnInTotalComplete = New Global.System.Data.DataColumn("InTotalComplete", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInTotalComplete)
            Me.columnid.AllowDBNull = false
            Me.columnprod_id.AllowDBNull = false
            Me.columnserial.MaxLength = 50
            Me.columnremark.MaxLength = 255
            Me.columnOutProd_Remark.MaxLength = 255
            Me.columncode.MaxLength = 50
            Me.columneancode.MaxLength = 50
            Me.columnname.MaxLength = 50
            Me.columndescription.MaxLength = 2147483647
            Me.columnTotalCreditQuantity.ReadOnly = true
            Me.columnnet_in_price.ReadOnly = true
            Me.columnout_price.ReadOnly = true
            Me.columnOutTotalNet.ReadOnly = true
            Me.columnOutTotalVat.ReadOnly = true
            Me.columnOutTotalComplete.ReadOnly = true
            Me.columnInTotalNet.ReadOnly = true
            Me.columnInTotalVat.ReadOnly = true
            Me.columnInTotalComplete.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewStockViewRow() As StockViewRow
            Return CType(Me.NewRow,StockViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StockViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(StockViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.StockViewRowChangedEvent) Is Nothing) Then
                RaiseEvent StockViewRowChanged(Me, New StockViewRowChangeEvent(CType(e.Row,StockViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.StockViewRowChangingEvent) Is Nothing) Then
                RaiseEvent StockViewRowChanging(Me, New StockViewRowChangeEvent(CType(e.Row,StockViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.StockViewRowDeletedEvent) Is Nothing) Then
                RaiseEvent StockViewRowDeleted(Me, New StockViewRowChangeEvent(CType(e.Row,StockViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.StockViewRowDeletingEvent) Is Nothing) Then
                RaiseEvent StockViewRowDeleting(Me, New StockViewRowChangeEvent(CType(e.Row,StockViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStockViewRow(ByVal row As StockViewRow)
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
            attribute2.FixedValue = "StockViewDataTable"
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
    Partial Public Class StockOutViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of StockOutViewRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnquantity As Global.System.Data.DataColumn
        
        Private columnSoldProducts As Global.System.Data.DataColumn
        
        Private columnCreditProductsQuantity As Global.System.Data.DataColumn
        
        Private columnAvailableQuantity As Global.System.Data.DataColumn
        
        Private columnin_tax As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnmanual As Global.System.Data.DataColumn
        
        Private columncode As Global.System.Data.DataColumn
        
        Private columneancode As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columndescription As Global.System.Data.DataColumn
        
        Private columnnostockcount As Global.System.Data.DataColumn
        
        Private columnserial As Global.System.Data.DataColumn
        
        Private columnnet_in_price As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "StockOutView"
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
        Public ReadOnly Property quantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnquantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SoldProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoldProducts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditProductsQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditProductsQuantity
            End Get
        End Property
        
    End Class
    
End Class
