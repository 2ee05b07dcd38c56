Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CreditnrsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CreditnrsRow)
        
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
            attribute2.FixedValue = "CreditnrsDataTable"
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
    Partial Public Class Reporting_Compl_InvoiceAndProductsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Reporting_Compl_InvoiceAndProductsRow)
        
        Private columnOutInvId As Global.System.Data.DataColumn
        
        Private columninv_nr As Global.System.Data.DataColumn
        
        Private columncustomer As Global.System.Data.DataColumn
        
        Private columninv_date As Global.System.Data.DataColumn
        
        Private columnexp_date As Global.System.Data.DataColumn
        
        Private columnpayed As Global.System.Data.DataColumn
        
        Private columnpayed_date As Global.System.Data.DataColumn
        
        Private columnpaytype As Global.System.Data.DataColumn
        
        Private columnpercent_discount As Global.System.Data.DataColumn
        
        Private columnamount_discount As Global.System.Data.DataColumn
        
        Private columntaxfree As Global.System.Data.DataColumn
        
        Private columnuse_remark As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnprepaid As Global.System.Data.DataColumn
        
        Private columnprepaid_date As Global.System.Data.DataColumn
        
        Private columnprepaid_amount As Global.System.Data.DataColumn
        
        Private columnprepaid_paytype As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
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
        
        Private columnPaymentName As Global.System.Data.DataColumn
        
        Private columnPrepaidPaymentName As Global.System.Data.DataColumn
        
        Private columnOut_Product_Id As Global.System.Data.DataColumn
        
        Private columninv_id As Global.System.Data.DataColumn
        
        Private columnin_prod_id As Global.System.Data.DataColumn
        
        Private columnquantity As Global.System.Data.DataColumn
        
        Private columnout_price As Global.System.Data.DataColumn
        
        Private columnout_tax As Global.System.Data.DataColumn
        
        Private columnInProd_id As Global.System.Data.DataColumn
        
        Private columnProd_id As Global.System.Data.DataColumn
        
        Private columnProduct_Code As Global.System.Data.DataColumn
        
        Private columneancode As Global.System.Data.DataColumn
        
        Private columnProduct_Name As Global.System.Data.DataColumn
        
        Private columndescription As Global.System.Data.DataColumn
        
        Private columnnetinprice As Global.System.Data.DataColumn
        
        Private columnintaxrate As Global.System.Data.DataColumn
        
        Private columnnetoutprice As Global.System.Data.DataColumn
        
        Private columnouttaxrate As Global.System.Data.DataColumn
        
        Private columnwar_years As Global.System.Data.DataColumn
        
        Private columnwar_months As Global.System.Data.DataColumn
        
        Private columnwar_days As Global.System.Data.DataColumn
        
        Private columnnostockcount As Global.System.Data.DataColumn
        
        Private columnIn_Quantity As Global.System.Data.DataColumn
        
        Private columnserial As Global.System.Data.DataColumn
        
        Private columnProduct_Remark As Global.System.Data.DataColumn
        
        Private columnInProd_InvId As Global.System.Data.DataColumn
        
        Private columnInProd_netinprice As Global.System.Data.DataColumn
        
        Private columnInProd_intax As Global.System.Data.DataColumn
        
        Private columnmanual As Global.System.Data.DataColumn
        
        Private columnOutProd_remark As Global.System.Data.DataColumn
        
        Private columnOutProd_discount_amount As Global.System.Data.DataColumn
        
        Private columnOutProd_discount_percent As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Reporting_Compl_InvoiceAndProducts"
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
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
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
        Public ReadOnly Property PaymentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrepaidPaymentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrepaidPaymentName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Out_Product_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut_Product_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property inv_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninv_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property in_prod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnin_prod_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property quantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnquantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property out_taxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout_tax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProd_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProd_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Prod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProd_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eancodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneancode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Name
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
        Public ReadOnly Property In_QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn_Quantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property serialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_RemarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Remark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProd_InvIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProd_InvId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProd_netinpriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProd_netinprice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InProd_intaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInProd_intax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property manualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmanual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_remark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_discount_amountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_discount_amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutProd_discount_percentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutProd_discount_percent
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Reporting_Compl_InvoiceAndProductsRow
            Get
                Return CType(Me.Rows(index),Reporting_Compl_InvoiceAndProductsRow)
            End Get
        End Property
        
        Public Event Reporting_Compl_InvoiceAndProductsRowChanging As Reporting_Compl_InvoiceAndProductsRowChangeEventHandler
        
        Public Event Reporting_Compl_InvoiceAndProductsRowChanged As Reporting_Compl_InvoiceAndProductsRowChangeEventHandler
        
        Public Event Reporting_Compl_InvoiceAndProductsRowDeleting As Reporting_Compl_InvoiceAndProductsRowChangeEventHandler
        
        Public Event Reporting_Compl_InvoiceAndProductsRowDeleted As Reporting_Compl_InvoiceAndProductsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReporting_Compl_InvoiceAndProductsRow(ByVal row As Reporting_Compl_InvoiceAndProductsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReporting_Compl_InvoiceAndProductsRow( _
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
                    ByVal prepaid As Boolean,  _
                    ByVal prepaid_date As Date,  _
                    ByVal prepaid_amount As Decimal,  _
                    ByVal prepaid_paytype As Long,  _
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
                    ByVal PaymentName As String,  _
                    ByVal PrepaidPaymentName As String,  _
                    ByVal Out_Product_Id As Long,  _
                    ByVal inv_id As Long,  _
                    ByVal in_prod_id As Long,  _
                    ByVal quantity As Double,  _
                    ByVal out_price As Decimal,  _
                    ByVal out_tax As Decimal,  _
                    ByVal InProd_id As Long,  _
                    ByVal Prod_id As Long,  _
                    ByVal Product_Code As String,  _
                    ByVal eancode As String,  _
                    ByVal Product_Name As String,  _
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
                    ByVal Product_Remark As String,  _
                    ByVal InProd_InvId As Long,  _
                    ByVal InProd_netinprice As Decimal,  _
                    ByVal InProd_intax As Double,  _
                    ByVal manual As Boolean,  _
                    ByVal OutProd_remark As String,  _
                    ByVal OutProd_discount_amount As Decimal,  _
                    ByVal OutProd_discount_percent As Decimal) As Reporting_Compl_InvoiceAndProductsRow
            Dim rowReporting_Compl_InvoiceAndProductsRow As Reporting_Compl_InvoiceAndProductsRow = CType(Me.NewRow,Reporting_Compl_InvoiceAndProductsRow)
            Dim columnValuesArray() As Object = New Object() {OutInvId, inv_nr, customer, inv_date, exp_date, payed, payed_date, paytype, percent_discount, amount_discount, taxfree, use_remark, remark, prepaid, prepaid_date, prepaid_amount, prepaid_paytype, id, enabled, code, name, dutable, contact, vat, adress_street, adress_zip, adress_city, adress_country, del_adress_street, del_adress_zip, del_adress_city, del_adress_country, customersince, sector, remarks, bankaccount, bankiban, bankbank, paymentmethod, paymentterm, paymentdiscount, paymenttax, PaymentName, PrepaidPaymentName, Out_Product_Id, inv_id, in_prod_id, quantity, out_price, out_tax, InProd_id, Prod_id, Product_Code, eancode, Product_Name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount, In_Quantity, serial, Product_Remark, InProd_InvId, InProd_netinprice, InProd_intax, manual, OutProd_remark, OutProd_discount_amount, OutProd_discount_percent}
            rowReporting_Compl_InvoiceAndProductsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReporting_Compl_InvoiceAndProductsRow)
            Return rowReporting_Compl_InvoiceAndProductsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Reporting_Compl_InvoiceAndProductsDataTable = CType(MyBase.Clone,Reporting_Compl_InvoiceAndProductsDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
