Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Workfiche_CompleteViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of Workfiche_CompleteViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnWorkFicheId = MyBase.Columns("WorkFicheId")
            Me.columncustomer = MyBase.Columns("customer")
            Me.columnreg_date = MyBase.Columns("reg_date")
            Me.columnis_executed = MyBase.Columns("is_executed")
            Me.columnis_signed = MyBase.Columns("is_signed")
            Me.columnemployee = MyBase.Columns("employee")
            Me.columnplanned_date = MyBase.Columns("planned_date")
            Me.columnwork_start = MyBase.Columns("work_start")
            Me.columnwork_end = MyBase.Columns("work_end")
            Me.columnproblem_description = MyBase.Columns("problem_description")
            Me.columnproblem_solution = MyBase.Columns("problem_solution")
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
            Me.columnEmployeeFirstName = MyBase.Columns("EmployeeFirstName")
            Me.columnEmployeeLastName = MyBase.Columns("EmployeeLastName")
            Me.columnemployeenr = MyBase.Columns("employeenr")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnWorkFicheId = New Global.System.Data.DataColumn("WorkFicheId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkFicheId)
            Me.columncustomer = New Global.System.Data.DataColumn("customer", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustomer)
            Me.columnreg_date = New Global.System.Data.DataColumn("reg_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreg_date)
            Me.columnis_executed = New Global.System.Data.DataColumn("is_executed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnis_executed)
            Me.columnis_signed = New Global.System.Data.DataColumn("is_signed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnis_signed)
            Me.columnemployee = New Global.System.Data.DataColumn("employee", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemployee)
            Me.columnplanned_date = New Global.System.Data.DataColumn("planned_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplanned_date)
            Me.columnwork_start = New Global.System.Data.DataColumn("work_start", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwork_start)
            Me.columnwork_end = New Global.System.Data.DataColumn("work_end", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwork_end)
            Me.columnproblem_description = New Global.System.Data.DataColumn("problem_description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproblem_description)
            Me.columnproblem_solution = New Global.System.Data.DataColumn("problem_solution", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproblem_solution)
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
            Me.columnEmployeeFirstName = New Global.System.Data.DataColumn("EmployeeFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeFirstName)
            Me.columnEmployeeLastName = New Global.System.Data.DataColumn("EmployeeLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeLastName)
            Me.columnemployeenr = New Global.System.Data.DataColumn("employeenr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemployeenr)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnWorkFicheId}, true))
            Me.columnWorkFicheId.AllowDBNull = false
            Me.columnWorkFicheId.Unique = true
            Me.columncustomer.AllowDBNull = false
            Me.columnreg_date.AllowDBNull = false
            Me.columnproblem_description.MaxLength = 2147483647
            Me.columnproblem_solution.MaxLength = 2147483647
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
            Me.columnEmployeeFirstName.MaxLength = 100
            Me.columnEmployeeLastName.MaxLength = 100
            Me.columnemployeenr.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWorkfiche_CompleteViewRow() As Workfiche_CompleteViewRow
            Return CType(Me.NewRow,Workfiche_CompleteViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Workfiche_CompleteViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Workfiche_CompleteViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Workfiche_CompleteViewRowChanged(Me, New Workfiche_CompleteViewRowChangeEvent(CType(e.Row,Workfiche_CompleteViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Workfiche_CompleteViewRowChanging(Me, New Workfiche_CompleteViewRowChangeEvent(CType(e.Row,Workfiche_CompleteViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Workfiche_CompleteViewRowDeleted(Me, New Workfiche_CompleteViewRowChangeEvent(CType(e.Row,Workfiche_CompleteViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Workfiche_CompleteViewRowDeleting(Me, New Workfiche_CompleteViewRowChangeEvent(CType(e.Row,Workfiche_CompleteViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWorkfiche_CompleteViewRow(ByVal row As Workfiche_CompleteViewRow)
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
            attribute2.FixedValue = "Workfiche_CompleteViewDataTable"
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
    Partial Public Class SubscriptionUniqueProductsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SubscriptionUniqueProductsRow)
        
        Private columnproduct_id As Global.System.Data.DataColumn
        
        Private columncode As Global.System.Data.DataColumn
        
        Private columneancode As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columndescription As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SubscriptionUniqueProducts"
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
        Public ReadOnly Property product_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct_id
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SubscriptionUniqueProductsRow
            Get
                Return CType(Me.Rows(index),SubscriptionUniqueProductsRow)
            End Get
        End Property
        
        Public Event SubscriptionUniqueProductsRowChanging As SubscriptionUniqueProductsRowChangeEventHandler
        
        Public Event SubscriptionUniqueProductsRowChanged As SubscriptionUniqueProductsRowChangeEventHandler
        
        Public Event SubscriptionUniqueProductsRowDeleting As SubscriptionUniqueProductsRowChangeEventHandler
        
        Public Event SubscriptionUniqueProductsRowDeleted As SubscriptionUniqueProductsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSubscriptionUniqueProductsRow(ByVal row As SubscriptionUniqueProductsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSubscriptionUniqueProductsRow(ByVal product_id As Long, ByVal code As String, ByVal eancode As String, ByVal name As String, ByVal description As String) As SubscriptionUniqueProductsRow
            Dim rowSubscriptionUniqueProductsRow As SubscriptionUniqueProductsRow = CType(Me.NewRow,SubscriptionUniqueProductsRow)
            Dim columnValuesArray() As Object = New Object() {product_id, code, eancode, name, description}
            rowSubscriptionUniqueProductsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSubscriptionUniqueProductsRow)
            Return rowSubscriptionUniqueProductsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SubscriptionUniqueProductsDataTable = CType(MyBase.Clone,SubscriptionUniqueProductsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SubscriptionUniqueProductsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnproduct_id = MyBase.Columns("product_id")
            Me.columncode = MyBase.Columns("code")
            Me.columneancode = MyBase.Columns("eancode")
            Me.columnname = MyBase.Columns("name")
            Me.columndescription = MyBase.Columns("description")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnproduct_id = New Global.System.Data.DataColumn("product_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct_id)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columneancode = New Global.System.Data.DataColumn("eancode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneancode)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnproduct_id.AllowDBNull = false
            Me.columncode.AllowDBNull = false
            Me.columncode.MaxLength = 50
            Me.columneancode.MaxLength = 50
            Me.columnname.AllowDBNull = false
            Me.columnname.MaxLength = 50
            Me.columndescription.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSubscriptionUniqueProductsRow() As SubscriptionUniqueProductsRow
            Return CType(Me.NewRow,SubscriptionUniqueProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SubscriptionUniqueProductsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SubscriptionUniqueProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SubscriptionUniqueProductsRowChanged(Me, New SubscriptionUniqueProductsRowChangeEvent(CType(e.Row,SubscriptionUniqueProductsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SubscriptionUniqueProductsRowChanging(Me, New SubscriptionUniqueProductsRowChangeEvent(CType(e.Row,SubscriptionUniqueProductsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SubscriptionUniqueProductsRowDeleted(Me, New SubscriptionUniqueProductsRowChangeEvent(CType(e.Row,SubscriptionUniqueProductsRow), e.Action))
        End Sub
        
    End Class
    
End Class
