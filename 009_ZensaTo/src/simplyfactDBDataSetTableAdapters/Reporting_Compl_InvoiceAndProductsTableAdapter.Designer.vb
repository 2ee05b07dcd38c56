Option Strict Off
Option Explicit On

Namespace simplyfactDBDataSetTableAdapters
    
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Reporting_Compl_InvoiceAndProductsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Reporting_Compl_InvoiceAndProducts"
            tableMapping.ColumnMappings.Add("OutInvId", "OutInvId")
            tableMapping.ColumnMappings.Add("inv_nr", "inv_nr")
            tableMapping.ColumnMappings.Add("customer", "customer")
            tableMapping.ColumnMappings.Add("inv_date", "inv_date")
            tableMapping.ColumnMappings.Add("exp_date", "exp_date")
            tableMapping.ColumnMappings.Add("payed", "payed")
            tableMapping.ColumnMappings.Add("payed_date", "payed_date")
            tableMapping.ColumnMappings.Add("paytype", "paytype")
            tableMapping.ColumnMappings.Add("percent_discount", "percent_discount")
            tableMapping.ColumnMappings.Add("amount_discount", "amount_discount")
            tableMapping.ColumnMappings.Add("taxfree", "taxfree")
            tableMapping.ColumnMappings.Add("use_remark", "use_remark")
            tableMapping.ColumnMappings.Add("remark", "remark")
            tableMapping.ColumnMappings.Add("prepaid", "prepaid")
            tableMapping.ColumnMappings.Add("prepaid_date", "prepaid_date")
            tableMapping.ColumnMappings.Add("prepaid_amount", "prepaid_amount")
            tableMapping.ColumnMappings.Add("prepaid_paytype", "prepaid_paytype")
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("enabled", "enabled")
            tableMapping.ColumnMappings.Add("code", "code")
            tableMapping.ColumnMappings.Add("name", "name")
            tableMapping.ColumnMappings.Add("dutable", "dutable")
            tableMapping.ColumnMappings.Add("contact", "contact")
            tableMapping.ColumnMappings.Add("vat", "vat")
            tableMapping.ColumnMappings.Add("adress_street", "adress_street")
            tableMapping.ColumnMappings.Add("adress_zip", "adress_zip")
            tableMapping.ColumnMappings.Add("adress_city", "adress_city")
            tableMapping.ColumnMappings.Add("adress_country", "adress_country")
            tableMapping.ColumnMappings.Add("del_adress_street", "del_adress_street")
            tableMapping.ColumnMappings.Add("del_adress_zip", "del_adress_zip")
            tableMapping.ColumnMappings.Add("del_adress_city", "del_adress_city")
            tableMapping.ColumnMappings.Add("del_adress_country", "del_adress_country")
            tableMapping.ColumnMappings.Add("customersince", "customersince")
            tableMapping.ColumnMappings.Add("sector", "sector")
            tableMapping.ColumnMappings.Add("remarks", "remarks")
            tableMapping.ColumnMappings.Add("bankaccount", "bankaccount")
            tableMapping.ColumnMappings.Add("bankiban", "bankiban")
            tableMapping.ColumnMappings.Add("bankbank", "bankbank")
            tableMapping.ColumnMappings.Add("paymentmethod", "paymentmethod")
            tableMapping.ColumnMappings.Add("paymentterm", "paymentterm")
            tableMapping.ColumnMappings.Add("paymentdiscount", "paymentdiscount")
            tableMapping.ColumnMappings.Add("paymenttax", "paymenttax")
            tableMapping.ColumnMappings.Add("PaymentName", "PaymentName")
            tableMapping.ColumnMappings.Add("PrepaidPaymentName", "PrepaidPaymentName")
            tableMapping.ColumnMappings.Add("Out_Product_Id", "Out_Product_Id")
            tableMapping.ColumnMappings.Add("inv_id", "inv_id")
            tableMapping.ColumnMappings.Add("in_prod_id", "in_prod_id")
            tableMapping.ColumnMappings.Add("quantity", "quantity")
            tableMapping.ColumnMappings.Add("out_price", "out_price")
            tableMapping.ColumnMappings.Add("out_tax", "out_tax")
            tableMapping.ColumnMappings.Add("InProd_id", "InProd_id")
            tableMapping.ColumnMappings.Add("Prod_id", "Prod_id")
            tableMapping.ColumnMappings.Add("Product_Code", "Product_Code")
            tableMapping.ColumnMappings.Add("eancode", "eancode")
            tableMapping.ColumnMappings.Add("Product_Name", "Product_Name")
            tableMapping.ColumnMappings.Add("description", "description")
            tableMapping.ColumnMappings.Add("netinprice", "netinprice")
            tableMapping.ColumnMappings.Add("intaxrate", "intaxrate")
            tableMapping.ColumnMappings.Add("netoutprice", "netoutprice")
            tableMapping.ColumnMappings.Add("outtaxrate", "outtaxrate")
            tableMapping.ColumnMappings.Add("war_years", "war_years")
            tableMapping.ColumnMappings.Add("war_months", "war_months")
            tableMapping.ColumnMappings.Add("war_days", "war_days")
            tableMapping.ColumnMappings.Add("nostockcount", "nostockcount")
            tableMapping.ColumnMappings.Add("In_Quantity", "In_Quantity")
            tableMapping.ColumnMappings.Add("serial", "serial")
            tableMapping.ColumnMappings.Add("Product_Remark", "Product_Remark")
            tableMapping.ColumnMappings.Add("InProd_InvId", "InProd_InvId")
            tableMapping.ColumnMappings.Add("InProd_netinprice", "InProd_netinprice")
            tableMapping.ColumnMappings.Add("InProd_intax", "InProd_intax")
            tableMapping.ColumnMappings.Add("manual", "manual")
            tableMapping.ColumnMappings.Add("OutProd_remark", "OutProd_remark")
            tableMapping.ColumnMappings.Add("OutProd_discount_amount", "OutProd_discount_amount")
            tableMapping.ColumnMappings.Add("OutProd_discount_percent", "OutProd_discount_percent")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.ZensaTo.My.MySettings.Default.simplyfactDBConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        Out_CompleteInvoicesView.OutInvId, Out_CompleteInvoicesView.i"& _ 
                "nv_nr, Out_CompleteInvoicesView.customer, Out_CompleteInvoicesView.inv_date, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.exp_date, Out_CompleteInvoicesView.payed, Out_Complete"& _ 
                "InvoicesView.payed_date, Out_CompleteInvoicesView.paytype, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.percent_discount, Out_CompleteInvoicesView.amount_disco"& _ 
                "unt, Out_CompleteInvoicesView.taxfree, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.use_remark, Out_CompleteInvoicesView.remark, Out_Compl"& _ 
                "eteInvoicesView.prepaid, Out_CompleteInvoicesView.prepaid_date, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.prepaid_amount, Out_CompleteInvoicesView.prepaid_paytyp"& _ 
                "e, Out_CompleteInvoicesView.id, Out_CompleteInvoicesView.enabled, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.code, Out_CompleteInvoicesView.name, Out_CompleteInvoic"& _ 
                "esView.dutable, Out_CompleteInvoicesView.contact, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.vat, Out_CompleteInvoicesView.adress_street, Out_Comple"& _ 
                "teInvoicesView.adress_zip, Out_CompleteInvoicesView.adress_city, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.adress_country, Out_CompleteInvoicesView.del_adress_str"& _ 
                "eet, Out_CompleteInvoicesView.del_adress_zip, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.del_adress_city, Out_CompleteInvoicesView.del_adress_co"& _ 
                "untry, Out_CompleteInvoicesView.customersince, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.sector, Out_CompleteInvoicesView.remarks, Out_CompleteI"& _ 
                "nvoicesView.bankaccount, Out_CompleteInvoicesView.bankiban, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.bankbank, Out_CompleteInvoicesView.paymentmethod, Out_C"& _ 
                "ompleteInvoicesView.paymentterm, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.paymentdiscount, Out_CompleteInvoicesView.paymenttax, O"& _ 
                "ut_CompleteInvoicesView.PaymentName, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteInvoicesView.PrepaidPaymentName, Out_CompleteProductsView.id AS Out_"& _ 
                "Product_Id, Out_CompleteProductsView.inv_id, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteProductsView.in_prod_id, Out_CompleteProductsView.quantity, Out_Comp"& _ 
                "leteProductsView.out_price, Out_CompleteProductsView.out_tax, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteProductsView.InProd_id, Out_CompleteProductsView.Prod_id, Out_Comple"& _ 
                "teProductsView.code AS Product_Code, Out_CompleteProductsView.eancode, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteProductsView.name AS Product_Name, Out_CompleteProductsView.descript"& _ 
                "ion, Out_CompleteProductsView.netinprice, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteProductsView.intaxrate, Out_CompleteProductsView.netoutprice, Out_Co"& _ 
                "mpleteProductsView.outtaxrate, Out_CompleteProductsView.war_years, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteProductsView.war_months, Out_CompleteProductsView.war_days, Out_Comp"& _ 
                "leteProductsView.nostockcount, Out_CompleteProductsView.In_Quantity, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteProductsView.serial, Out_CompleteProductsView.remark AS Product_Rema"& _ 
                "rk, Out_CompleteProductsView.InProd_InvId, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteProductsView.InProd_netinprice, Out_CompleteProductsView.InProd_inta"& _ 
                "x, Out_CompleteProductsView.manual, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " Out_CompleteProductsView.OutProd_remark, Out_CompleteProductsView.OutProd_disco"& _ 
                "unt_amount, Out_CompleteProductsView.OutProd_discount_percent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            Ou"& _ 
                "t_CompleteInvoicesView LEFT OUTER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Out_Complet"& _ 
                "eProductsView ON Out_CompleteInvoicesView.OutInvId = Out_CompleteProductsView.inv"& _ 
                "_id"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As simplyfactDBDataSet.Reporting_Compl_InvoiceAndProductsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As simplyfactDBDataSet.Reporting_Compl_InvoiceAndProductsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As simplyfactDBDataSet.Reporting_Compl_InvoiceAndProductsDataTable = New simplyfactDBDataSet.Reporting_Compl_InvoiceAndProductsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
