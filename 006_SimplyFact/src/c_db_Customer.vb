' Declares a customer id field along with a dataset, a binding source, and customers and contacts
' table adapters, exposed as Friend WithEvents members to other code in the assembly.
Imports ZensaTo

Public Class c_db_Customer
    Private m_id As Long

    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents ContactsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter

End Class
