Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Reporting_Compl_InvoiceAndProductsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Reporting_Compl_InvoiceAndProductsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Reporting_Compl_InvoiceAndProductsDataTable()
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
            Me.columnprepaid = MyBase.Columns("prepaid")
            Me.columnprepaid_date = MyBase.Columns("prepaid_date")
            Me.columnprepaid_amount = MyBase.Columns("prepaid_amount")
            Me.columnprepaid_paytype = MyBase.Columns("prepaid_paytype")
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
            Me.columnPaymentName = MyBase.Columns("PaymentName")
            Me.columnPrepaidPaymentName = MyBase.Columns("PrepaidPaymentName")
            Me.columnOut_Product_Id = MyBase.Columns("Out_Product_Id")
            Me.columninv_id = MyBase.Columns("inv_id")
            Me.columnin_prod_id = MyBase.Columns("in_prod_id")
            Me.columnquantity = MyBase.Columns("quantity")
            Me.columnout_price = MyBase.Columns("out_price")
            Me.columnout_tax = MyBase.Columns("out_tax")
            Me.columnInProd_id = MyBase.Columns("InProd_id")
            Me.columnProd_id = MyBase.Columns("Prod_id")
            Me.columnProduct_Code = MyBase.Columns("Product_Code")
            Me.columneancode = MyBase.Columns("eancode")
            Me.columnProduct_Name = MyBase.Columns("Product_Name")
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
            Me.columnProduct_Remark = MyBase.Columns("Product_Remark")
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
            Me.columnprepaid = New Global.System.Data.DataColumn("prepaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprepaid)
            Me.columnprepaid_date = New Global.System.Data.DataColumn("prepaid_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprepaid_date)
            Me.columnprepaid_amount = New Global.System.Data.DataColumn("prepaid_amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprepaid_amount)
            Me.columnprepaid_paytype = New Global.System.Data.DataColumn("prepaid_paytype", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprepaid_paytype)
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
            Me.columnPaymentName = New Global.System.Data.DataColumn("PaymentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentName)
            Me.columnPrepaidPaymentName = New Global.System.Data.DataColumn("PrepaidPaymentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrepaidPaymentName)
            Me.columnOut_Product_Id = New Global.System.Data.DataColumn("Out_Product_Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut_Product_Id)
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
            Me.columnProduct_Code = New Global.System.Data.DataColumn("Product_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Code)
            Me.columneancode = New Global.System.Data.DataColumn("eancode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneancode)
            Me.columnProduct_Name = New Global.System.Data.DataColumn("Product_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Name)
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
            Me.columnProduct_Remark = New Global.System.Data.DataColumn("Product_Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Remark)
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
            Me.columnPaymentName.AllowDBNull = false
            Me.columnPaymentName.MaxLength = 50
            Me.columnPrepaidPaymentName.AllowDBNull = false
            Me.columnPrepaidPaymentName.MaxLength = 50
            Me.columnProduct_Code.MaxLength = 50
            Me.columneancode.MaxLength = 50
            Me.columnProduct_Name.MaxLength = 50
            Me.columndescription.MaxLength = 2147483647
            Me.columnserial.MaxLength = 50
            Me.columnProduct_Remark.MaxLength = 255
            Me.columnOutProd_remark.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReporting_Compl_InvoiceAndProductsRow() As Reporting_Compl_InvoiceAndProductsRow
            Return CType(Me.NewRow,Reporting_Compl_InvoiceAndProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Reporting_Compl_InvoiceAndProductsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Reporting_Compl_InvoiceAndProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Reporting_Compl_InvoiceAndProductsRowChangedEvent) Is Nothing) Then
                RaiseEvent Reporting_Compl_InvoiceAndProductsRowChanged(Me, New Reporting_Compl_InvoiceAndProductsRowChangeEvent(CType(e.Row,Reporting_Compl_InvoiceAndProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Reporting_Compl_InvoiceAndProductsRowChangingEvent) Is Nothing) Then
                RaiseEvent Reporting_Compl_InvoiceAndProductsRowChanging(Me, New Reporting_Compl_InvoiceAndProductsRowChangeEvent(CType(e.Row,Reporting_Compl_InvoiceAndProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Reporting_Compl_InvoiceAndProductsRowDeletedEvent) Is Nothing) Then
                RaiseEvent Reporting_Compl_InvoiceAndProductsRowDeleted(Me, New Reporting_Compl_InvoiceAndProductsRowChangeEvent(CType(e.Row,Reporting_Compl_InvoiceAndProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Reporting_Compl_InvoiceAndProductsRowDeletingEvent) Is Nothing) Then
                RaiseEvent Reporting_Compl_InvoiceAndProductsRowDeleting(Me, New Reporting_Compl_InvoiceAndProductsRowChangeEvent(CType(e.Row,Reporting_Compl_InvoiceAndProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReporting_Compl_InvoiceAndProductsRow(ByVal row As Reporting_Compl_InvoiceAndProductsRow)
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
            attribute2.FixedValue = "Reporting_Compl_InvoiceAndProductsDataTable"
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
    Partial Public Class StockViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of StockViewRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnprod_id As Global.System.Data.DataColumn
        
        Private columninv_id As Global.System.Data.DataColumn
        
        Private columnquantity As Global.System.Data.DataColumn
        
        Private columnserial As Global.System.Data.DataColumn
        
        Private columnin_tax As Global.System.Data.DataColumn
        
        Private columnremark As Global.System.Data.DataColumn
        
        Private columnmanual As Global.System.Data.DataColumn
        
        Private columnOutProd_Id As Global.System.Data.DataColumn
        
        Private columnOutProd_Invid As Global.System.Data.DataColumn
        
        Private columnin_prod_id As Global.System.Data.DataColumn
        
        Private columnOutProd_Quantity As Global.System.Data.DataColumn
        
        Private columnout_tax As Global.System.Data.DataColumn
        
        Private columnOutProd_Remark As Global.System.Data.DataColumn
        
        Private columnout_prod_id As Global.System.Data.DataColumn
        
        Private columnnet_price As Global.System.Data.DataColumn
        
        Private columntax As Global.System.Data.DataColumn
        
        Private columncode As Global.System.Data.DataColumn
        
        Private columneancode As Global.System.Data.DataColumn
        
        Private columnname As Global.System.Data.DataColumn
        
        Private columndescription As Global.System.Data.DataColumn
        
        Private columnnetoutprice As Global.System.Data.DataColumn
        
        Private columnouttaxrate As Global.System.Data.DataColumn
        
        Private columnnostockcount As Global.System.Data.DataColumn
        
        Private columnTotalCreditQuantity As Global.System.Data.DataColumn
        
        Private columnnet_in_price As Global.System.Data.DataColumn
        
        Private columnout_price As Global.System.Data.DataColumn
        
        Private columnOutTotalNet As Global.System.Data.DataColumn
        
        Private columnOutTotalVat As Global.System.Data.DataColumn
        
        Private columnOutTotalComplete As Global.System.Data.DataColumn
        
        Private columnInTotalNet As Global.System.Data.DataColumn
        
        Private columnInTotalVat As Global.System.Data.DataColumn
        
        Private columnInTotalComplete As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "StockView"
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
        
        Public Event StockViewRowChanging As StockViewRowChangeEventHandler
        
        Public Event StockViewRowChanged As StockViewRowChangeEventHandler
        
        Public Event StockViewRowDeleting As StockViewRowChangeEventHandler
        
        Public Event StockViewRowDeleted As StockViewRowChangeEventHandler
        
    End Class
    
End Class
