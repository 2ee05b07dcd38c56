Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Out_CompleteInvoicesViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Out_CompleteInvoicesViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prepaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprepaid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prepaid_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprepaid_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prepaid_amountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprepaid_amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prepaid_paytypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprepaid_paytype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrepaidPaymentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrepaidPaymentName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Out_CompleteInvoicesViewRow
            Get
                Return CType(Me.Rows(index),Out_CompleteInvoicesViewRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOut_CompleteInvoicesViewRow(ByVal row As Out_CompleteInvoicesViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOut_CompleteInvoicesViewRow( _
                    ByVal OutInvId As Long,  _
                    ByVal inv_nr As Long,  _
                    ByVal customer As Long,  _
                    ByVal inv_date As Date,  _
                    ByVal exp_date As Date,  _
                    ByVal payed As Boolean,  _
                    ByVal payed_date As Date,  _
                    ByVal paytype As Long,  _
                    ByVal percent_discount As Decimal,  _
                    ByVal amount_discount As Decimal,  _
                    ByVal taxfree As Boolean,  _
                    ByVal use_remark As Boolean,  _
                    ByVal remark As String,  _
                    ByVal id As Long,  _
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
                    ByVal paymenttax As Double,  _
                    ByVal PayTypeName As String,  _
                    ByVal prepaid As Boolean,  _
                    ByVal prepaid_date As Date,  _
                    ByVal prepaid_amount As Decimal,  _
                    ByVal prepaid_paytype As Long,  _
                    ByVal PrepaidPaymentName As String,  _
                    ByVal created_datetime As Date,  _
                    ByVal altered_datetime As Date) As Out_CompleteInvoicesViewRow
            Dim rowOut_CompleteInvoicesViewRow As Out_CompleteInvoicesViewRow = CType(Me.NewRow,Out_CompleteInvoicesViewRow)
            Dim columnValuesArray() As Object = New Object() {OutInvId, inv_nr, customer, inv_date, exp_date, payed, payed_date, paytype, percent_discount, amount_discount, taxfree, use_remark, remark, id, enabled, code, name, dutable, contact, vat, adress_street, adress_zip, adress_city, adress_country, del_adress_street, del_adress_zip, del_adress_city, del_adress_country, customersince, sector, remarks, bankaccount, bankiban, bankbank, paymentmethod, paymentterm, paymentdiscount, paymenttax, PayTypeName, prepaid, prepaid_date, prepaid_amount, prepaid_paytype, PrepaidPaymentName, created_datetime, altered_datetime}
            rowOut_CompleteInvoicesViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOut_CompleteInvoicesViewRow)
            Return rowOut_CompleteInvoicesViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByOutInvIdid(ByVal OutInvId As Long, ByVal id As Long) As Out_CompleteInvoicesViewRow
            Return CType(Me.Rows.Find(New Object() {OutInvId, id}),Out_CompleteInvoicesViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Out_CompleteInvoicesViewDataTable = CType(MyBase.Clone,Out_CompleteInvoicesViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Out_CompleteInvoicesViewDataTable()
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
            Me.columnpercent_discount = MyBase.Columns("percent_discount")
            Me.columnamount_discount = MyBase.Columns("amount_discount")
            Me.columntaxfree = MyBase.Columns("taxfree")
            Me.columnuse_remark = MyBase.Columns("use_remark")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnid = MyBase.Columns("id")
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
            Me.columnPayTypeName = MyBase.Columns("PayTypeName")
            Me.columnprepaid = MyBase.Columns("prepaid")
            Me.columnprepaid_date = MyBase.Columns("prepaid_date")
            Me.columnprepaid_amount = MyBase.Columns("prepaid_amount")
            Me.columnprepaid_paytype = MyBase.Columns("prepaid_paytype")
            Me.columnPrepaidPaymentName = MyBase.Columns("PrepaidPaymentName")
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
            Me.columnpercent_discount = New Global.System.Data.DataColumn("percent_discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpercent_discount)
            Me.columnamount_discount = New Global.System.Data.DataColumn("amount_discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnamount_discount)
            Me.columntaxfree = New Global.System.Data.DataColumn("taxfree", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntaxfree)
            Me.columnuse_remark = New Global.System.Data.DataColumn("use_remark", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuse_remark)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnenabled = New Global.System.Data.DataColumn("enabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenabled)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columndutable = New Global.System.Data.DataColumn("dutable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndutable)
            Me.columncontact = New Global.System.Data.DataColumn("contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontact)
            Me.columnvat = New Global.System.Data.DataColumn("vat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvat)
            Me.columnadress_street = New Global.System.Data.DataColumn("adress_street", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress_street)
            Me.columnadress_zip = New Global.System.Data.DataColumn("adress_zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress_zip)
            Me.columnadress_city = New Global.System.Data.DataColumn("adress_city", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress_city)
            Me.columnadress_country = New Global.System.Data.DataColumn("adress_country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadress_country)
            Me.columndel_adress_street = New Global.System.Data.DataColumn("del_adress_street", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel_adress_street)
            Me.columndel_adress_zip = New Global.System.Data.DataColumn("del_adress_zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel_adress_zip)
            Me.columndel_adress_city = New Global.System.Data.DataColumn("del_adress_city", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel_adress_city)
            Me.columndel_adress_country = New Global.System.Data.DataColumn("del_adress_country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel_adress_country)
            Me.columncustomersince = New Global.System.Data.DataColumn("customersince", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustomersince)
            Me.columnsector = New Global.System.Data.DataColumn("sector", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsector)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columnbankaccount = New Global.System.Data.DataColumn("bankaccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankaccount)
            Me.columnbankiban = New Global.System.Data.DataColumn("bankiban", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankiban)
            Me.columnbankbank = New Global.System.Data.DataColumn("bankbank", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankbank)
            Me.columnpaymentmethod = New Global.System.Data.DataColumn("paymentmethod", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymentmethod)
            Me.columnpaymentterm = New Global.System.Data.DataColumn("paymentterm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymentterm)
            Me.columnpaymentdiscount = New Global.System.Data.DataColumn("paymentdiscount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymentdiscount)
            Me.columnpaymenttax = New Global.System.Data.DataColumn("paymenttax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaymenttax)
            Me.columnPayTypeName = New Global.System.Data.DataColumn("PayTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayTypeName)
            Me.columnprepaid = New Global.System.Data.DataColumn("prepaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprepaid)
            Me.columnprepaid_date = New Global.System.Data.DataColumn("prepaid_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprepaid_date)
            Me.columnprepaid_amount = New Global.System.Data.DataColumn("prepaid_amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprepaid_amount)
            Me.columnprepaid_paytype = New Global.System.Data.DataColumn("prepaid_paytype", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprepaid_paytype)
            Me.columnPrepaidPaymentName = New Global.System.Data.DataColumn("PrepaidPaymentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrepaidPaymentName)
            Me.columncreated_datetime = New Global.System.Data.DataColumn("created_datetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreated_datetime)
            Me.columnaltered_datetime = New Global.System.Data.DataColumn("altered_datetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaltered_datetime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnOutInvId, Me.columnid}, true))
            Me.columnOutInvId.AllowDBNull = false
            Me.columninv_nr.AllowDBNull = false
            Me.columncustomer.AllowDBNull = false
            Me.columninv_date.AllowDBNull = false
            Me.columnexp_date.AllowDBNull = false
            Me.columnpaytype.AllowDBNull = false
            Me.columnremark.MaxLength = 2147483647
            Me.columnid.AllowDBNull = false
            Me.columnenabled.AllowDBNull = false
            Me.columncode.MaxLength = 50
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columndutable.AllowDBNull = false
            Me.columncontact.MaxLength = 50
            Me.columnvat.MaxLength = 50
            Me.columnadress_street.MaxLength = 50
            Me.columnadress_zip.MaxLength = 50
            Me.columnadress_city.MaxLength = 50
            Me.columnadress_country.MaxLength = 2
            Me.columndel_adress_street.MaxLength = 50
            Me.columndel_adress_zip.MaxLength = 50
            Me.columndel_adress_city.MaxLength = 50
            Me.columndel_adress_country.MaxLength = 2
            Me.columncustomersince.AllowDBNull = false
            Me.columnremarks.MaxLength = 2147483647
            Me.columnbankaccount.MaxLength = 50
            Me.columnbankiban.MaxLength = 50
            Me.columnPayTypeName.AllowDBNull = false
            Me.columnPrepaidPaymentName.AllowDBNull = false
            Me.columnPrepaidPaymentName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewOut_CompleteInvoicesViewRow() As Out_CompleteInvoicesViewRow
            Return CType(Me.NewRow,Out_CompleteInvoicesViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Out_CompleteInvoicesViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Out_CompleteInvoicesViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Out_CompleteInvoicesViewRowChangedEvent) Is Nothing) Then
                RaiseEvent Out_CompleteInvoicesViewRowChanged(Me, New Out_CompleteInvoicesViewRowChangeEvent(CType(e.Row,Out_CompleteInvoicesViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Out_CompleteInvoicesViewRowChangingEvent) Is Nothing) Then
                RaiseEvent Out_CompleteInvoicesViewRowChanging(Me, New Out_CompleteInvoicesViewRowChangeEvent(CType(e.Row,Out_CompleteInvoicesViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Out_CompleteInvoicesViewRowDeletedEvent) Is Nothing) Then
                RaiseEvent Out_CompleteInvoicesViewRowDeleted(Me, New Out_CompleteInvoicesViewRowChangeEvent(CType(e.Row,Out_CompleteInvoicesViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Out_CompleteInvoicesViewRowDeletingEvent) Is Nothing) Then
                RaiseEvent Out_CompleteInvoicesViewRowDeleting(Me, New Out_CompleteInvoicesViewRowChangeEvent(CType(e.Row,Out_CompleteInvoicesViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOut_CompleteInvoicesViewRow(ByVal row As Out_CompleteInvoicesViewRow)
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
            attribute2.FixedValue = "Out_CompleteInvoicesViewDataTable"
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
    Partial Public Class AdressbookDataTable
        Inherits Global.System.Data.TypedTableBase(Of AdressbookRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columnemail As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Adressbook"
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
        
    End Class
    
End Class
