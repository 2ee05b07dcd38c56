Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Complete_CreditnoteProductsViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Complete_CreditnoteProductsViewRow)
        
        Public Event Complete_CreditnoteProductsViewRowChanged As Complete_CreditnoteProductsViewRowChangeEventHandler
        
        Public Event Complete_CreditnoteProductsViewRowDeleting As Complete_CreditnoteProductsViewRowChangeEventHandler
        
        Public Event Complete_CreditnoteProductsViewRowDeleted As Complete_CreditnoteProductsViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddComplete_CreditnoteProductsViewRow(ByVal row As Complete_CreditnoteProductsViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddComplete_CreditnoteProductsViewRow(ByVal CreditNoteProductId As Long, ByVal creditnote_id As Long, ByVal out_prod_id As Long, ByVal quantity As Double, ByVal net_price As Decimal, ByVal tax As Double, ByVal remark As String, ByVal OutInvoiceId As Long, ByVal in_prod_id As Long, ByVal OutProdQuantity As Double, ByVal ProductId As Long, ByVal code As String, ByVal eancode As String, ByVal name As String, ByVal description As String, ByVal war_years As Decimal, ByVal war_months As Decimal, ByVal war_days As Decimal, ByVal nostockcount As Boolean) As Complete_CreditnoteProductsViewRow
            Dim rowComplete_CreditnoteProductsViewRow As Complete_CreditnoteProductsViewRow = CType(Me.NewRow,Complete_CreditnoteProductsViewRow)
            Dim columnValuesArray() As Object = New Object() {CreditNoteProductId, creditnote_id, out_prod_id, quantity, net_price, tax, remark, OutInvoiceId, in_prod_id, OutProdQuantity, ProductId, code, eancode, name, description, war_years, war_months, war_days, nostockcount}
            rowComplete_CreditnoteProductsViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComplete_CreditnoteProductsViewRow)
            Return rowComplete_CreditnoteProductsViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Complete_CreditnoteProductsViewDataTable = CType(MyBase.Clone,Complete_CreditnoteProductsViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Complete_CreditnoteProductsViewDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCreditNoteProductId = MyBase.Columns("CreditNoteProductId")
            Me.columncreditnote_id = MyBase.Columns("creditnote_id")
            Me.columnout_prod_id = MyBase.Columns("out_prod_id")
            Me.columnquantity = MyBase.Columns("quantity")
            Me.columnnet_price = MyBase.Columns("net_price")
            Me.columntax = MyBase.Columns("tax")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnOutInvoiceId = MyBase.Columns("OutInvoiceId")
            Me.columnin_prod_id = MyBase.Columns("in_prod_id")
            Me.columnOutProdQuantity = MyBase.Columns("OutProdQuantity")
            Me.columnProductId = MyBase.Columns("ProductId")
            Me.columncode = MyBase.Columns("code")
            Me.columneancode = MyBase.Columns("eancode")
            Me.columnname = MyBase.Columns("name")
            Me.columndescription = MyBase.Columns("description")
            Me.columnwar_years = MyBase.Columns("war_years")
            Me.columnwar_months = MyBase.Columns("war_months")
            Me.columnwar_days = MyBase.Columns("war_days")
            Me.columnnostockcount = MyBase.Columns("nostockcount")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCreditNoteProductId = New Global.System.Data.DataColumn("CreditNoteProductId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditNoteProductId)
            Me.columncreditnote_id = New Global.System.Data.DataColumn("creditnote_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreditnote_id)
            Me.columnout_prod_id = New Global.System.Data.DataColumn("out_prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout_prod_id)
            Me.columnquantity = New Global.System.Data.DataColumn("quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquantity)
            Me.columnnet_price = New Global.System.Data.DataColumn("net_price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnet_price)
            Me.columntax = New Global.System.Data.DataColumn("tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntax)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columnOutInvoiceId = New Global.System.Data.DataColumn("OutInvoiceId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutInvoiceId)
            Me.columnin_prod_id = New Global.System.Data.DataColumn("in_prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin_prod_id)
            Me.columnOutProdQuantity = New Global.System.Data.DataColumn("OutProdQuantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutProdQuantity)
            Me.columnProductId = New Global.System.Data.DataColumn("ProductId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductId)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columneancode = New Global.System.Data.DataColumn("eancode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneancode)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnwar_years = New Global.System.Data.DataColumn("war_years", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_years)
            Me.columnwar_months = New Global.System.Data.DataColumn("war_months", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_months)
            Me.columnwar_days = New Global.System.Data.DataColumn("war_days", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwar_days)
            Me.columnnostockcount = New Global.System.Data.DataColumn("nostockcount", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnostockcount)
            Me.columnCreditNoteProductId.AllowDBNull = false
            Me.columnout_prod_id.AllowDBNull = false
            Me.columnremark.MaxLength = 2147483647
            Me.columnProductId.AllowDBNull = false
            Me.columncode.AllowDBNull = false
            Me.columncode.MaxLength = 50
            Me.columneancode.MaxLength = 50
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columndescription.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewComplete_CreditnoteProductsViewRow() As Complete_CreditnoteProductsViewRow
            Return CType(Me.NewRow,Complete_CreditnoteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Complete_CreditnoteProductsViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Complete_CreditnoteProductsViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Complete_CreditnoteProductsViewRowChanged(Me, New Complete_CreditnoteProductsViewRowChangeEvent(CType(e.Row,Complete_CreditnoteProductsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Complete_CreditnoteProductsViewRowChanging(Me, New Complete_CreditnoteProductsViewRowChangeEvent(CType(e.Row,Complete_CreditnoteProductsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Complete_CreditnoteProductsViewRowDeleted(Me, New Complete_CreditnoteProductsViewRowChangeEvent(CType(e.Row,Complete_CreditnoteProductsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Complete_CreditnoteProductsViewRowDeleting(Me, New Complete_CreditnoteProductsViewRowChangeEvent(CType(e.Row,Complete_CreditnoteProductsViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveComplete_CreditnoteProductsViewRow(ByVal row As Complete_CreditnoteProductsViewRow)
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
            attribute2.FixedValue = "Complete_CreditnoteProductsViewDataTable"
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Creditnotes_CompleteViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Creditnotes_CompleteViewRow)
        
        Private columnCreditnoteId As Global.System.Data.DataColumn
        
        Private columncustomer As Global.System.Data.DataColumn
        
        Private columndate As Global.System.Data.DataColumn
        
        Private columnuse_remark As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columntaxfree As Global.System.Data.DataColumn
        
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
        
        Private columncreditnote_nr As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Creditnotes_CompleteView"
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
        Public ReadOnly Property CreditnoteIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditnoteId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property customerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndate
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
        Public ReadOnly Property taxfreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntaxfree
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
        Public ReadOnly Property creditnote_nrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncreditnote_nr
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Creditnotes_CompleteViewRow
            Get
                Return CType(Me.Rows(index),Creditnotes_CompleteViewRow)
            End Get
        End Property
        
        Public Event Creditnotes_CompleteViewRowChanging As Creditnotes_CompleteViewRowChangeEventHandler
        
        Public Event Creditnotes_CompleteViewRowChanged As Creditnotes_CompleteViewRowChangeEventHandler
        
        Public Event Creditnotes_CompleteViewRowDeleting As Creditnotes_CompleteViewRowChangeEventHandler
        
        Public Event Creditnotes_CompleteViewRowDeleted As Creditnotes_CompleteViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCreditnotes_CompleteViewRow(ByVal row As Creditnotes_CompleteViewRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
