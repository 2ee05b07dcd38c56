Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Out_CompleteProductsViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Out_CompleteProductsViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOut_CompleteProductsViewRow( _
                    ByVal id As Long,  _
                    ByVal inv_id As Long,  _
                    ByVal in_prod_id As Long,  _
                    ByVal quantity As Double,  _
                    ByVal out_price As Decimal,  _
                    ByVal out_tax As Decimal,  _
                    ByVal InProd_id As Long,  _
                    ByVal Prod_id As Long,  _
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
                    ByVal In_Quantity As Double,  _
                    ByVal serial As String,  _
                    ByVal remark As String,  _
                    ByVal InProd_InvId As Long,  _
                    ByVal InProd_netinprice As Decimal,  _
                    ByVal InProd_intax As Double,  _
                    ByVal manual As Boolean,  _
                    ByVal OutProd_remark As String,  _
                    ByVal OutProd_discount_amount As Decimal,  _
                    ByVal OutProd_discount_percent As Decimal) As Out_CompleteProductsViewRow
            Dim rowOut_CompleteProductsViewRow As Out_CompleteProductsViewRow = CType(Me.NewRow,Out_CompleteProductsViewRow)
            Dim columnValuesArray() As Object = New Object() {id, inv_id, in_prod_id, quantity, out_price, out_tax, InProd_id, Prod_id, code, eancode, name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount, In_Quantity, serial, remark, InProd_InvId, InProd_netinprice, InProd_intax, manual, OutProd_remark, OutProd_discount_amount, OutProd_discount_percent}
            rowOut_CompleteProductsViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOut_CompleteProductsViewRow)
            Return rowOut_CompleteProductsViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByidInProd_idProd_id(ByVal id As Long, ByVal InProd_id As Long, ByVal Prod_id As Long) As Out_CompleteProductsViewRow
            Return CType(Me.Rows.Find(New Object() {id, InProd_id, Prod_id}),Out_CompleteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Out_CompleteProductsViewDataTable = CType(MyBase.Clone,Out_CompleteProductsViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Out_CompleteProductsViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columninv_id = MyBase.Columns("inv_id")
            Me.columnin_prod_id = MyBase.Columns("in_prod_id")
            Me.columnquantity = MyBase.Columns("quantity")
            Me.columnout_price = MyBase.Columns("out_price")
            Me.columnout_tax = MyBase.Columns("out_tax")
            Me.columnInProd_id = MyBase.Columns("InProd_id")
            Me.columnProd_id = MyBase.Columns("Prod_id")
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
            Me.columnIn_Quantity = MyBase.Columns("In_Quantity")
            Me.columnserial = MyBase.Columns("serial")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnInProd_InvId = MyBase.Columns("InProd_InvId")
            Me.columnInProd_netinprice = MyBase.Columns("InProd_netinprice")
            Me.columnInProd_intax = MyBase.Columns("InProd_intax")
            Me.columnmanual = MyBase.Columns("manual")
            Me.columnOutProd_remark = MyBase.Columns("OutProd_remark")
            Me.columnOutProd_discount_amount = MyBase.Columns("OutProd_discount_amount")
            Me.columnOutProd_discount_percent = MyBase.Columns("OutProd_discount_percent")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columninv_id = New Global.System.Data.DataColumn("inv_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninv_id)
            Me.columnin_prod_id = New Global.System.Data.DataColumn("in_prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_prod_id)
            Me.columnquantity = New Global.System.Data.DataColumn("quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquantity)
            Me.columnout_price = New Global.System.Data.DataColumn("out_price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_price)
            Me.columnout_tax = New Global.System.Data.DataColumn("out_tax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_tax)
            Me.columnInProd_id = New Global.System.Data.DataColumn("InProd_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInProd_id)
            Me.columnProd_id = New Global.System.Data.DataColumn("Prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProd_id)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columneancode = New Global.System.Data.DataColumn("eancode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneancode)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnnetinprice = New Global.System.Data.DataColumn("netinprice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnetinprice)
            Me.columnintaxrate = New Global.System.Data.DataColumn("intaxrate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnintaxrate)
            Me.columnnetoutprice = New Global.System.Data.DataColumn("netoutprice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnetoutprice)
            Me.columnouttaxrate = New Global.System.Data.DataColumn("outtaxrate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnouttaxrate)
            Me.columnwar_years = New Global.System.Data.DataColumn("war_years", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_years)
            Me.columnwar_months = New Global.System.Data.DataColumn("war_months", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_months)
            Me.columnwar_days = New Global.System.Data.DataColumn("war_days", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_days)
            Me.columnnostockcount = New Global.System.Data.DataColumn("nostockcount", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnostockcount)
            Me.columnIn_Quantity = New Global.System.Data.DataColumn("In_Quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn_Quantity)
            Me.columnserial = New Global.System.Data.DataColumn("serial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserial)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columnInProd_InvId = New Global.System.Data.DataColumn("InProd_InvId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInProd_InvId)
            Me.columnInProd_netinprice = New Global.System.Data.DataColumn("InProd_netinprice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInProd_netinprice)
            Me.columnInProd_intax = New Global.System.Data.DataColumn("InProd_intax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInProd_intax)
            Me.columnmanual = New Global.System.Data.DataColumn("manual", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmanual)
            Me.columnOutProd_remark = New Global.System.Data.DataColumn("OutProd_remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutProd_remark)
            Me.columnOutProd_discount_amount = New Global.System.Data.DataColumn("OutProd_discount_amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutProd_discount_amount)
            Me.columnOutProd_discount_percent = New Global.System.Data.DataColumn("OutProd_discount_percent", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutProd_discount_percent)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid, Me.columnInProd_id, Me.columnProd_id}, true))
            Me.columnid.AllowDBNull = false
            Me.columnInProd_id.AllowDBNull = false
            Me.columnProd_id.AllowDBNull = false
            Me.columncode.AllowDBNull = false
            Me.columncode.MaxLength = 50
            Me.columneancode.MaxLength = 50
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columndescription.MaxLength = 2147483647
            Me.columnserial.MaxLength = 50
            Me.columnremark.MaxLength = 255
            Me.columnOutProd_remark.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewOut_CompleteProductsViewRow() As Out_CompleteProductsViewRow
            Return CType(Me.NewRow,Out_CompleteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Out_CompleteProductsViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Out_CompleteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Out_CompleteProductsViewRowChanged(Me, New Out_CompleteProductsViewRowChangeEvent(CType(e.Row,Out_CompleteProductsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Out_CompleteProductsViewRowChanging(Me, New Out_CompleteProductsViewRowChangeEvent(CType(e.Row,Out_CompleteProductsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Out_CompleteProductsViewRowDeleted(Me, New Out_CompleteProductsViewRowChangeEvent(CType(e.Row,Out_CompleteProductsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Out_CompleteProductsViewRowDeleting(Me, New Out_CompleteProductsViewRowChangeEvent(CType(e.Row,Out_CompleteProductsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOut_CompleteProductsViewRow(ByVal row As Out_CompleteProductsViewRow)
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
            attribute2.FixedValue = "Out_CompleteProductsViewDataTable"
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
    Partial Public Class InvoiceRemindersDataTable
        Inherits Global.System.Data.TypedTableBase(Of InvoiceRemindersRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columndate As Global.System.Data.DataColumn
        
        Private columnout_inv_id As Global.System.Data.DataColumn
        
        Private columnsurcharge As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "InvoiceReminders"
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
        Public ReadOnly Property dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_inv_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_inv_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property surchargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsurcharge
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As InvoiceRemindersRow
            Get
                Return CType(Me.Rows(index),InvoiceRemindersRow)
            End Get
        End Property
        
        Public Event InvoiceRemindersRowChanging As InvoiceRemindersRowChangeEventHandler
        
        Public Event InvoiceRemindersRowChanged As InvoiceRemindersRowChangeEventHandler
        
        Public Event InvoiceRemindersRowDeleting As InvoiceRemindersRowChangeEventHandler
        
        Public Event InvoiceRemindersRowDeleted As InvoiceRemindersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddInvoiceRemindersRow(ByVal row As InvoiceRemindersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddInvoiceRemindersRow(ByVal _date As Date, ByVal parentOut_InvoiceRowByFK_InvoiceReminders_Out_Invoice As Out_InvoiceRow, ByVal surcharge As Decimal) As InvoiceRemindersRow
            Dim rowInvoiceRemindersRow As InvoiceRemindersRow = CType(Me.NewRow,InvoiceRemindersRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _date, Nothing, surcharge}
            If (Not (parentOut_InvoiceRowByFK_InvoiceReminders_Out_Invoice) Is Nothing) Then
                columnValuesArray(2) = parentOut_InvoiceRowByFK_InvoiceReminders_Out_Invoice(0)
            End If
            rowInvoiceRemindersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInvoiceRemindersRow)
            Return rowInvoiceRemindersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Long) As InvoiceRemindersRow
            Return CType(Me.Rows.Find(New Object() {id}),InvoiceRemindersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InvoiceRemindersDataTable = CType(MyBase.Clone,InvoiceRemindersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InvoiceRemindersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columndate = MyBase.Columns("date")
            Me.columnout_inv_id = MyBase.Columns("out_inv_id")
            Me.columnsurcharge = MyBase.Columns("surcharge")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columndate = New Global.System.Data.DataColumn("date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columndate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "dateColumn")
            Me.columndate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columndate")
            Me.columndate.ExtendedProperties.Add("Generator_UserColumnName", "date")
            MyBase.Columns.Add(Me.columndate)
            Me.columnout_inv_id = New Global.System.Data.DataColumn("out_inv_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_inv_id)
            Me.columnsurcharge = New Global.System.Data.DataColumn("surcharge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsurcharge)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AllowDBNull = false
            Me.columnid.ReadOnly = true
            Me.columnid.Unique = true
            Me.columndate.AllowDBNull = false
            Me.columnout_inv_id.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewInvoiceRemindersRow() As InvoiceRemindersRow
            Return CType(Me.NewRow,InvoiceRemindersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InvoiceRemindersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InvoiceRemindersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent InvoiceRemindersRowChanged(Me, New InvoiceRemindersRowChangeEvent(CType(e.Row,InvoiceRemindersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent InvoiceRemindersRowChanging(Me, New InvoiceRemindersRowChangeEvent(CType(e.Row,InvoiceRemindersRow), e.Action))
        End Sub
        
    End Class
    
End Class
