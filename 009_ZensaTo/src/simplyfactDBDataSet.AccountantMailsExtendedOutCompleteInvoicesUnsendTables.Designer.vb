Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class accountant_mails_extendedDataTable
        Inherits Global.System.Data.TypedTableBase(Of accountant_mails_extendedRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As accountant_mails_extendedDataTable = CType(MyBase.Clone,accountant_mails_extendedDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New accountant_mails_extendedDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnmail_id = MyBase.Columns("mail_id")
            Me.columninvoice_id = MyBase.Columns("invoice_id")
            Me.columninvoice_type = MyBase.Columns("invoice_type")
            Me.columnaccountant_mail = MyBase.Columns("accountant_mail")
            Me.columnsent_date = MyBase.Columns("sent_date")
            Me.columnmail_result = MyBase.Columns("mail_result")
            Me.columnaltered_datetime = MyBase.Columns("altered_datetime")
            Me.columncreated_datetime = MyBase.Columns("created_datetime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnmail_id = New Global.System.Data.DataColumn("mail_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmail_id)
            Me.columninvoice_id = New Global.System.Data.DataColumn("invoice_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvoice_id)
            Me.columninvoice_type = New Global.System.Data.DataColumn("invoice_type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvoice_type)
            Me.columnaccountant_mail = New Global.System.Data.DataColumn("accountant_mail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccountant_mail)
            Me.columnsent_date = New Global.System.Data.DataColumn("sent_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsent_date)
            Me.columnmail_result = New Global.System.Data.DataColumn("mail_result", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmail_result)
            Me.columnaltered_datetime = New Global.System.Data.DataColumn("altered_datetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaltered_datetime)
            Me.columncreated_datetime = New Global.System.Data.DataColumn("created_datetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreated_datetime)
            Me.columnmail_id.ReadOnly = true
            Me.columninvoice_id.ReadOnly = true
            Me.columninvoice_type.ReadOnly = true
            Me.columninvoice_type.MaxLength = 50
            Me.columnaccountant_mail.ReadOnly = true
            Me.columnaccountant_mail.MaxLength = 200
            Me.columnsent_date.ReadOnly = true
            Me.columnmail_result.ReadOnly = true
            Me.columnmail_result.MaxLength = 2147483647
            Me.columnaltered_datetime.ReadOnly = true
            Me.columncreated_datetime.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newaccountant_mails_extendedRow() As accountant_mails_extendedRow
            Return CType(Me.NewRow,accountant_mails_extendedRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New accountant_mails_extendedRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(accountant_mails_extendedRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent accountant_mails_extendedRowChanged(Me, New accountant_mails_extendedRowChangeEvent(CType(e.Row,accountant_mails_extendedRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent accountant_mails_extendedRowChanging(Me, New accountant_mails_extendedRowChangeEvent(CType(e.Row,accountant_mails_extendedRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent accountant_mails_extendedRowDeleted(Me, New accountant_mails_extendedRowChangeEvent(CType(e.Row,accountant_mails_extendedRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent accountant_mails_extendedRowDeleting(Me, New accountant_mails_extendedRowChangeEvent(CType(e.Row,accountant_mails_extendedRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removeaccountant_mails_extendedRow(ByVal row As accountant_mails_extendedRow)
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
            attribute2.FixedValue = "accountant_mails_extendedDataTable"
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
    Partial Public Class Out_CompleteInvoicesUnsendDataTable
        Inherits Global.System.Data.TypedTableBase(Of Out_CompleteInvoicesUnsendRow)
        
        Private columnOutInvId As Global.System.Data.DataColumn
        
        Private columninv_nr As Global.System.Data.DataColumn
        
        Private columncustomer As Global.System.Data.DataColumn
        
        Private columninv_date As Global.System.Data.DataColumn
        
        Private columnexp_date As Global.System.Data.DataColumn
        
        Private columnpayed As Global.System.Data.DataColumn
        
        Private columnpayed_date As Global.System.Data.DataColumn
        
        Private columnpaytype As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columndutable As Global.System.Data.DataColumn
        
        Private columncontact As Global.System.Data.DataColumn
        
        Private columncreated_datetime As Global.System.Data.DataColumn
        
        Private columnaltered_datetime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Out_CompleteInvoicesUnsend"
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
        Public ReadOnly Property OutInvIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutInvId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property inv_nrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninv_nr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property customerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property inv_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninv_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property exp_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexp_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property payedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpayed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property payed_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpayed_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property paytypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaytype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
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
        Public ReadOnly Property created_datetimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncreated_datetime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property altered_datetimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaltered_datetime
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Out_CompleteInvoicesUnsendRow
            Get
                Return CType(Me.Rows(index),Out_CompleteInvoicesUnsendRow)
            End Get
        End Property
        
        Public Event Out_CompleteInvoicesUnsendRowChanging As Out_CompleteInvoicesUnsendRowChangeEventHandler
        
        Public Event Out_CompleteInvoicesUnsendRowChanged As Out_CompleteInvoicesUnsendRowChangeEventHandler
        
        Public Event Out_CompleteInvoicesUnsendRowDeleting As Out_CompleteInvoicesUnsendRowChangeEventHandler
        
        Public Event Out_CompleteInvoicesUnsendRowDeleted As Out_CompleteInvoicesUnsendRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOut_CompleteInvoicesUnsendRow(ByVal row As Out_CompleteInvoicesUnsendRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOut_CompleteInvoicesUnsendRow(ByVal OutInvId As Long, ByVal inv_nr As Long, ByVal customer As Long, ByVal inv_date As Date, ByVal exp_date As Date, ByVal payed As Boolean, ByVal payed_date As Date, ByVal paytype As Long, ByVal remark As String, ByVal id As Long, ByVal name As String, ByVal dutable As Boolean, ByVal contact As String, ByVal created_datetime As Date, ByVal altered_datetime As Date) As Out_CompleteInvoicesUnsendRow
            Dim rowOut_CompleteInvoicesUnsendRow As Out_CompleteInvoicesUnsendRow = CType(Me.NewRow,Out_CompleteInvoicesUnsendRow)
            Dim columnValuesArray() As Object = New Object() {OutInvId, inv_nr, customer, inv_date, exp_date, payed, payed_date, paytype, remark, id, name, dutable, contact, created_datetime, altered_datetime}
            rowOut_CompleteInvoicesUnsendRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOut_CompleteInvoicesUnsendRow)
            Return rowOut_CompleteInvoicesUnsendRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Out_CompleteInvoicesUnsendDataTable = CType(MyBase.Clone,Out_CompleteInvoicesUnsendDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Out_CompleteInvoicesUnsendDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnOutInvId = MyBase.Columns("OutInvId")
            Me.columninv_nr = MyBase.Columns("inv_nr")
            Me.columncustomer = MyBase.Columns("customer")
            Me.columninv_date = MyBase.Columns("inv_date")
            Me.columnexp_date = MyBase.Columns("exp_date")
            Me.columnpayed = MyBase.Columns("payed")
            Me.columnpayed_date = MyBase.Columns("payed_date")
            Me.columnpaytype = MyBase.Columns("paytype")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnid = MyBase.Columns("id")
            Me.columnname = MyBase.Columns("name")
            Me.columndutable = MyBase.Columns("dutable")
            Me.columncontact = MyBase.Columns("contact")
            Me.columncreated_datetime = MyBase.Columns("created_datetime")
            Me.columnaltered_datetime = MyBase.Columns("altered_datetime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnOutInvId = New Global.System.Data.DataColumn("OutInvId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutInvId)
            Me.columninv_nr = New Global.System.Data.DataColumn("inv_nr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninv_nr)
            Me.columncustomer = New Global.System.Data.DataColumn("customer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustomer)
            Me.columninv_date = New Global.System.Data.DataColumn("inv_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninv_date)
            Me.columnexp_date = New Global.System.Data.DataColumn("exp_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexp_date)
            Me.columnpayed = New Global.System.Data.DataColumn("payed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpayed)
            Me.columnpayed_date = New Global.System.Data.DataColumn("payed_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpayed_date)
            Me.columnpaytype = New Global.System.Data.DataColumn("paytype", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaytype)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columndutable = New Global.System.Data.DataColumn("dutable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndutable)
            Me.columncontact = New Global.System.Data.DataColumn("contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontact)
            Me.columncreated_datetime = New Global.System.Data.DataColumn("created_datetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreated_datetime)
            Me.columnaltered_datetime = New Global.System.Data.DataColumn("altered_datetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaltered_datetime)
            Me.columnOutInvId.AllowDBNull = false
            Me.columninv_nr.AllowDBNull = false
            Me.columncustomer.AllowDBNull = false
            Me.columninv_date.AllowDBNull = false
            Me.columnexp_date.AllowDBNull = false
            Me.columnpaytype.AllowDBNull = false
            Me.columnremark.MaxLength = 2147483647
            Me.columnid.AllowDBNull = false
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columndutable.AllowDBNull = false
            Me.columncontact.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewOut_CompleteInvoicesUnsendRow() As Out_CompleteInvoicesUnsendRow
            Return CType(Me.NewRow,Out_CompleteInvoicesUnsendRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Out_CompleteInvoicesUnsendRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Out_CompleteInvoicesUnsendRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Out_CompleteInvoicesUnsendRowChanged(Me, New Out_CompleteInvoicesUnsendRowChangeEvent(CType(e.Row,Out_CompleteInvoicesUnsendRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Out_CompleteInvoicesUnsendRowChanging(Me, New Out_CompleteInvoicesUnsendRowChangeEvent(CType(e.Row,Out_CompleteInvoicesUnsendRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Out_CompleteInvoicesUnsendRowDeleted(Me, New Out_CompleteInvoicesUnsendRowChangeEvent(CType(e.Row,Out_CompleteInvoicesUnsendRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Out_CompleteInvoicesUnsendRowDeleting(Me, New Out_CompleteInvoicesUnsendRowChangeEvent(CType(e.Row,Out_CompleteInvoicesUnsendRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOut_CompleteInvoicesUnsendRow(ByVal row As Out_CompleteInvoicesUnsendRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
