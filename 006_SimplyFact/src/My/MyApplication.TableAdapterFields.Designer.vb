Namespace My

Partial Class MyApplication

    Inherits Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ABTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.AdressbookTableAdapter
    Friend WithEvents ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    Friend WithEvents BnksTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
    Friend WithEvents BkyearsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter
    Friend WithEvents ccvTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactsCustomersViewTableAdapter
    Friend WithEvents contTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter
    Friend WithEvents conTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter
    Friend WithEvents cntrsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CountriesTableAdapter
    Friend WithEvents currTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents custTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents ininvTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_InvoiceTableAdapter
    Friend WithEvents inprodTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
    Friend WithEvents incompprodTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.InCompleteProductsViewTableAdapter
    Friend WithEvents offprodTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Offert_ProductsTableAdapter
    Friend WithEvents outcompinvTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteInvoicesViewTableAdapter
    Friend WithEvents outcompprodTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteProductsViewTableAdapter
    Friend WithEvents outinvTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
    Friend WithEvents outprodTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
    Friend WithEvents paymentTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
    Friend WithEvents prodsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    Friend WithEvents sectrsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SectorsTableAdapter
    Friend WithEvents spplrscontactsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SupplierContactsTableAdapter
    Friend WithEvents supplierTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter

End Class

End Namespace
