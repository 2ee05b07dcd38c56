Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.IO



''' <summary>
''' Holds the one shared connection to the invoicing database and all queries of the checker. The
''' get_ methods read a reference column, the exists_ methods look an id up in the target table, and
''' the delete methods remove rows holding a given reference value. All methods share verBinding and
''' dataLezer, so calls must not overlap.
''' </summary>
Public Class cConnector
    '---eigen schappen--------------------------------------------------------------------------------------------
    Public Property conString() As String
        Get
            ' maakCon reads this each time it builds a connection object, so a new value takes
            ' effect only when openCon runs again and builds a new one.
            Return m_conString
        End Get
        Set(ByVal value As String)
            ' The connection already held in m_verBinding keeps the string it was created with, so
            ' changing this value alone does not redirect that connection.
            m_conString = value
        End Set
    End Property
    ''' <summary>
    ''' This is the single connection every command in this class uses. Once openCon succeeded, it
    ''' is handed out open and free: a reader the last query left open is closed (with
    ''' CommandBehavior.CloseConnection that closes the connection too) and a closed connection is
    ''' opened again.
    ''' </summary>
    Public Property verBinding() As SqlConnection
        Get
            ' Before openCon has succeeded once, this check is False and the getter hands back
            ' m_verBinding untouched. That is Nothing if maakCon failed, or a connection that is
            ' not yet open.
            If m_isConnected Then
                ' The Nothing test covers the first query, when no reader exists yet. IsClosed
                ' skips a reader that a Finally block or an earlier access has already closed, so
                ' Close is not called twice on one reader.
                If m_dataLezer IsNot Nothing AndAlso Not m_dataLezer.IsClosed Then m_dataLezer.Close()
                ' Only the Closed state leads to Open. Once the line above has closed a reader
                ' opened with CloseConnection, the connection is in this state, so one access to
                ' the property both frees the connection and reopens it.
                If m_verBinding.State = ConnectionState.Closed Then m_verBinding.Open()
            End If
            ' All code in this class reaches m_verBinding through this getter. The plain
            ' verBinding argument in each New SqlCommand is therefore where the previous reader
            ' gets closed and the connection reopened.
            Return m_verBinding
        End Get
        Set(ByVal value As SqlConnection)
            ' openCon stores each new connection here, and this setter does not close the object
            ' it replaces.
            m_verBinding = value
        End Set
    End Property
    ''' <summary>
    ''' Only the most recent reader is kept. Each query overwrites it, so an earlier reader can no
    ''' longer be reached through this property.
    ''' </summary>
    Public Property dataLezer() As SqlDataReader
        Get
            ' Each query stores its reader through the setter and reads it back here, so Read and
            ' the column access act on the reader the same method just made, as long as no other
            ' call runs in between.
            Return m_dataLezer
        End Get
        Set(ByVal value As SqlDataReader)
            ' Storing a new reader does not close the one it replaces. Only the verBinding getter
            ' closes a reader, and only the one held at the moment it runs.
            m_dataLezer = value
        End Set
    End Property
    ''' <summary>
    ''' openCon sets this to the server name of the connection.
    ''' </summary>
    Public Property dbLocation() As String
        Get
            ' Stays Nothing until an openCon call has opened a connection.
            Return m_dbLocation
        End Get
        Set(ByVal value As String)
            m_dbLocation = value
        End Set
    End Property
    ''' <summary>
    ''' While this is True the verBinding getter does its close-and-reopen work. While it is False,
    ''' every command gets the connection in whatever state it was left in.
    ''' </summary>
    Public Property isConnected() As Boolean
        Get
            Return m_isConnected
        End Get
        Set(ByVal value As Boolean)
            ' The setter is public, so a caller that sets False also turns off the automatic
            ' reopening in verBinding.
            m_isConnected = value
        End Set
    End Property

    '---atributen-------------------------------------------------------------------------------------------------
    Private m_conString As String
    ''' <summary>
    ''' Made by maakCon inside openCon, and Nothing when maakCon could not parse the connection
    ''' string.
    ''' </summary>
    Private m_verBinding As SqlConnection
    ''' <summary>
    ''' Nothing until the first query in this class runs.
    ''' </summary>
    Private m_dataLezer As SqlDataReader
    Private m_dbLocation As String
    ''' <summary>
    ''' Starts False and stays False if the constructor's openCon fails.
    ''' </summary>
    Private m_isConnected As Boolean = False
    '---contructor------------------------------------------------------------------------------------------------
    Public Sub New()
        ' This default attaches the simplyfactDB.mdf file from the connection folder under
        ' |DataDirectory| as a SQL Server Express user instance with Windows authentication. For a
        ' desktop program |DataDirectory| normally points to the application folder.
        conString = "Data Source=.\SQLEXPRESS;AttachDbFilename=|DataDirectory|\connection\simplyfactDB.mdf;Integrated Security=True;User Instance=True"
        ' The override file is looked up in Environment.CurrentDirectory. That depends on how the
        ' program was started and need not be the folder of the executable.
        Dim path As String = Environment.CurrentDirectory & "\centraldblocation.txt"
        'if exists / if not exists bekijken:
        If File.Exists(path) Then
            Dim stream As New System.IO.StreamReader(path)
            stream.Close()
            ' File.OpenText reads the file as UTF-8 text from its start.
            stream = File.OpenText(path)
            'hele path lezen
            Dim dbLocationFull As String = stream.ReadToEnd()
            ' The whole content replaces the default string as it is, neither merged with it nor
            ' trimmed. If it cannot be parsed, maakCon shows its own message and the constructor
            ' then shows the one below, so the user sees two.
            stream.Close()
            'binding connection: in de verbindingsstring ver. 
            conString = dbLocationFull
        End If
        'open connection with database
        If Not openCon() Then
            ' The constructor still completes, leaving an object with isConnected False, and later
            ' queries then work on whatever verBinding holds.
            MessageBox.Show("Error while initialising connection, connection to the database could not be made")
        End If
    End Sub
    '---methodes--------------------------------------------------------------------------------------------------
    Public Function maakCon() As SqlConnection
        ' Each call builds a new, unopened connection object and leaves opening it to the caller,
        ' which here is openCon.
        Try
            ' The SqlConnection constructor only parses the connection string. A malformed string
            ' throws here, while an unreachable server or missing file only fails later at Open.
            Return New SqlConnection(conString)
        Catch ex As Exception
            ' MessageBox.Show is modal, so the calling code waits here until the user closes the
            ' message.
            MessageBox.Show("Error while trying to connect to database: " + vbCrLf + ex.ToString)
            ' openCon relies on this Nothing to fail at Open and report False.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' breakCon reads verBinding twice. With isConnected True, the first read closes any open
    ''' reader and reopens a closed connection. Close below then shuts it again, so the connection
    ''' ends Closed whatever state it was in.
    ''' </summary>
    Public Sub breakCon()
        ' verBinding is Nothing only when no connection object was made, for example after maakCon
        ' failed. A connection that is merely closed goes to Close, which does nothing further on
        ' a closed connection.
        If verBinding IsNot Nothing Then
            ' isConnected stays True, so the next query reopens this connection through the
            ' getter, and breakCon does not stop later commands from running.
            verBinding.Close()
        Else
            MessageBox.Show("geen verbinding open", "geen verbinding met de database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    '---test method----------------------------------------------------------------------------------------------
    Public Function testConnection() As Integer
        ' Returns the highest id in Out_Products as a quick check that a query runs on the current
        ' connection.
        Dim SelectCom As New SqlCommand("SELECT id from Out_Products ORDER by id desc", verBinding)
        ' The ids come back in descending order and only the first row is read, so the result is
        ' the largest id: ids 3, 7 and 5 give 7.
        dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
        ' On an empty Out_Products table Read returns False and reading column 0 then throws;
        ' nothing in this method catches that. CInt also throws if the id is above the Integer
        ' range.
        dataLezer.Read()
        ' dataLezer is left open here. With CloseConnection the connection stays held by it until
        ' the reader is closed.
        Return CInt(dataLezer(0))
    End Function
    '---getListmethodes-------------------------------------------------------------------------------------------
    Public Function get_Contacts_customers() As List(Of Long)
        ' Each get_ method below follows this pattern. It reads one reference column of one table
        ' into a list, one entry per row.
        Dim valueList As New List(Of Long)
        ' The verBinding getter runs inside this Try, so a failure to reopen the connection lands
        ' in the empty Catch just like a failing query.
        Try
            ' The value is read by position 0, so this column must stay first in the SELECT.
            ' deleteContact_by_Customer filters on the same column, and exists_Customer looks
            ' values up in Customers.id.
            Dim SelectCom As New SqlCommand("SELECT customer from Contacts", verBinding)
            ' CommandBehavior.CloseConnection ties verBinding to this reader. The Close in Finally
            ' also closes the shared connection; verBinding opens it again for the next command.
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            ' Any error ends the read without a message, including a NULL value that makes CLng
            ' throw. The list then holds only the rows read before it, so an empty or short list
            ' does not prove the column has no more values.
            While dataLezer.Read()
                ' Values are added in the order the server returns them, duplicates included. No
                ' ORDER BY is given, so callers cannot rely on that order.
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            ' Closing the reader here also closes the connection through CloseConnection, so the
            ' next method finds it Closed and the getter reopens it.
            dataLezer.Close()
        End Try
        ' The list returned is never Nothing. An empty list comes back both for an empty table and
        ' for a query that failed before its first row.
        Return valueList
    End Function
    Public Function get_Contacts_contacttypes() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteContact_by_Contacttype filters on this same column, and exists_ContactType
            ' checks values against ContactTypes.id.
            Dim SelectCom As New SqlCommand("SELECT contacttype from Contacts", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                ' Three rows with contacttype 2, 2 and 5 give the list {2, 2, 5}, so a caller that
                ' looks up each entry asks about 2 twice unless it removes duplicates first.
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_CreditnoteProducts_creditnoteId() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteCreditnoteProduct_by_Creditnote filters on creditnote_id, and
            ' exists_Creditnote checks values against Creditnotes.id.
            Dim SelectCom As New SqlCommand("SELECT creditnote_id from Creditnote_products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_CreditnoteProducts_OutProdId() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' This reads a second column of the same table as the method above.
            ' deleteCreditnoteProduct_by_OutProdId deletes by this column, and exists_OutProduct
            ' checks values against Out_Products.id.
            Dim SelectCom As New SqlCommand("SELECT out_prod_id from Creditnote_products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Creditnotes_customers() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteCreditnote_by_Customer deletes by this column.
            Dim SelectCom As New SqlCommand("SELECT customer from Creditnotes", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Customers_sector() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteCustomer_by_Sector filters on this column, and exists_Sector checks values
            ' against Sectors.id.
            Dim SelectCom As New SqlCommand("SELECT sector from Customers", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Customers_bank() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' The column read is bankbank. deleteCustomer_by_Bank filters on bankbank, and
            ' exists_Bank looks values up in Banks.id.
            Dim SelectCom As New SqlCommand("SELECT bankbank from Customers", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Customers_paymenttype() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' The column read is paymentmethod. deleteCustomer_by_Paymenttype filters on that same
            ' column, and exists_PaymentType checks values against PaymentTypes.id.
            Dim SelectCom As New SqlCommand("SELECT paymentmethod from Customers", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_InInvoice_supplier() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteInInvoice_by_Supplier filters on this column, and exists_Supplier checks
            ' values against Suppliers.id.
            Dim SelectCom As New SqlCommand("SELECT supplier from In_Invoice", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_InInvoice_paytype() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteInInvoice_by_Paytype filters on this column. The paytype columns of
            ' In_Invoice, Out_Invoice and Subscriptions are each read by their own method.
            Dim SelectCom As New SqlCommand("SELECT paytype from In_Invoice", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_InProducts_prodid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteInProduct_by_Product filters on prod_id, and exists_Product checks values
            ' against Products.id.
            Dim SelectCom As New SqlCommand("SELECT prod_id from In_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_InProducts_invid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteInProduct_by_InInvoice filters on inv_id, and exists_InInvoice checks values
            ' against In_Invoice.id. Out_Products has an inv_id column of its own, read by
            ' get_OutProducts_outinvid.
            Dim SelectCom As New SqlCommand("SELECT inv_id from In_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Offert_customer() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteOffert_by_Customer filters on this column.
            Dim SelectCom As New SqlCommand("SELECT customer from Offert", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Offert_orderid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteOffert_by_Order filters on order_id, and exists_Order checks values against
            ' the [Order] table.
            Dim SelectCom As New SqlCommand("SELECT order_id from Offert", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_OffertProducts_prodid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteOffertProduct_by_ProdId filters on this prod_id column.
            Dim SelectCom As New SqlCommand("SELECT prod_id from Offert_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_OffertProducts_inprodid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteOffertProduct_by_InProdId filters on in_prod_id, and exists_InProduct checks
            ' values against In_Products.id.
            Dim SelectCom As New SqlCommand("SELECT in_prod_id from Offert_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_OffertProducts_offertid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteOffertProduct_by_OffertId filters on offert_id, and exists_Offert checks
            ' values against Offert.id.
            Dim SelectCom As New SqlCommand("SELECT offert_id from Offert_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_OutInvoice_customers() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteOutInvoice_by_Customer filters on this column.
            Dim SelectCom As New SqlCommand("SELECT customer from Out_Invoice", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_OutInvoice_paytype() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteOutInvoice_by_Paytype filters on this column.
            Dim SelectCom As New SqlCommand("SELECT paytype from Out_Invoice", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_OutProducts_outinvid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' The column read is inv_id of Out_Products. deleteOutProduct_by_OutInvId filters on
            ' it, and exists_OutInvoice checks values against Out_Invoice.id.
            Dim SelectCom As New SqlCommand("SELECT inv_id from Out_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_OutProducts_inprodid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteOutProduct_by_InProdId filters on in_prod_id. Offert_Products has a column of
            ' the same name, read by get_OffertProducts_inprodid.
            Dim SelectCom As New SqlCommand("SELECT in_prod_id from Out_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_SubsExcept_subid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteSubExcept_by_SubsId filters on subscription_id, and exists_Subscription checks
            ' values against Subscriptions.id.
            Dim SelectCom As New SqlCommand("SELECT subscription_id from Subscription_Exceptions", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_SubsProducts_subid() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' Subscription_Exceptions has a column of the same name, but this method reads
            ' Subscription_Products, and deleteSubsProduct_by_SubsId filters on it.
            Dim SelectCom As New SqlCommand("SELECT subscription_id from Subscription_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_SubsProducts_products() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' The column is product_id, and deleteSubsProduct_by_ProdId filters on it.
            Dim SelectCom As New SqlCommand("SELECT product_id from Subscription_Products", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Subs_customers() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteSubs_by_Customer filters on this column.
            Dim SelectCom As New SqlCommand("SELECT customer from Subscriptions", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Subs_paytypes() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteSubs_by_PayType filters on this column.
            Dim SelectCom As New SqlCommand("SELECT paytype from Subscriptions", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_SupplierContacts_supplier() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteSupplierContact_by_Supplier filters on this column.
            Dim SelectCom As New SqlCommand("SELECT supplier from SupplierContacts", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_SupplierContacts_contacttype() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteSupplierContact_by_ContactType filters on this column. Contacts has its own
            ' contacttype column, read by get_Contacts_contacttypes.
            Dim SelectCom As New SqlCommand("SELECT contacttype from SupplierContacts", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        Return valueList
    End Function
    Public Function get_Suppliers_bankbank() As List(Of Long)
        Dim valueList As New List(Of Long)
        Try
            ' deleteSupplier_by_BankBank filters on this column. Customers has a bankbank column
            ' of its own, read by get_Customers_bank.
            Dim SelectCom As New SqlCommand("SELECT bankbank from Suppliers", verBinding)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            While dataLezer.Read()
                valueList.Add(CLng(dataLezer(0)))
            End While
        Catch ex As Exception
        Finally
            dataLezer.Close()
        End Try
        ' As with every get_ method, the list is built fresh on each call, so a list obtained
        ' earlier does not reflect rows deleted since.
        Return valueList
    End Function
    '---idCount----------------------------------------------------------------------------------------------------
    Public Function exists_Customer(ByVal whichId As Long) As Boolean
        Try
            ' Closing first ends any reader a previous call left open, since closing a connection
            ' also closes its reader; verBinding opens it again for the count.
            verBinding.Close()
            ' The Close above runs through the getter first. With isConnected True, the getter
            ' closes the old reader and opens the connection, Close then shuts it, and reading
            ' verBinding on this line opens it again.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Customers WHERE id = @id", verBinding)
            ' AddWithValue with a Long sends the id as a bigint parameter. The query text stays
            ' fixed and the id is never pasted into the SQL.
            SelectCom.Parameters.AddWithValue("@id", whichId)
            ' Any Long is accepted. An id of 0 or below is counted like any other and gives False
            ' unless such a row exists.
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            ' COUNT(*) always yields exactly one row, so Read succeeds whenever the query itself
            ' ran. A missing id gives a count of 0, not an empty result.
            dataLezer.Read()
            ' FoundItems arrives as Object, so the comparison with 0 is resolved at run time.
            If dataLezer("FoundItems") > 0 Then
                ' A count above 1, for example two rows sharing one id, also gives True.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Unlike the other exists_ methods, this message includes the id and the full
            ' exception text.
            MessageBox.Show("Error while counting id's from customers table, id = " & whichId & vbCrLf & "error: " & ex.ToString)
            ' False comes back both when the id is missing and when the query failed, so a False
            ' alone does not prove the record is gone. Deleting on it can remove rows that point
            ' at a record that still exists.
            Return False
        End Try
    End Function
    Public Function exists_ContactType(ByVal whichId As Long) As Boolean
        Try
            ' verBinding closes the reader a previous call left open and opens the connection, as
            ' for every exists_ method below. If the query fails, the function shows a message and
            ' returns False.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from ContactTypes WHERE id = @id", verBinding)
            ' The parameter name @id is the same in every exists_ and delete method; only the
            ' table and the column differ.
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            ' The function returns without closing dataLezer; the next use of verBinding closes it.
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' The message names the table but not the id, so the failing value cannot be told from
            ' it.
            MessageBox.Show("Error while counting id's from contacttypes table")
            Return False
        End Try
    End Function
    Public Function exists_Creditnote(ByVal whichId As Long) As Boolean
        Try
            ' The count only reads Creditnotes, and nothing is deleted here whatever the result
            ' is.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Creditnotes WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from creditnotes table")
            Return False
        End Try
    End Function
    Public Function exists_OutProduct(ByVal whichId As Long) As Boolean
        Try
            ' Out_Products is also the table testConnection reads from.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Out_Products WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from out_products table")
            Return False
        End Try
    End Function
    Public Function exists_Sector(ByVal whichId As Long) As Boolean
        Try
            ' Only the id column of Sectors is consulted, and no other column of a found row is
            ' read.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Sectors WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from sector table")
            Return False
        End Try
    End Function
    Public Function exists_Bank(ByVal whichId As Long) As Boolean
        Try
            ' Customers and Suppliers each have a bankbank column with its own get_ and delete
            ' methods.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Banks WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from bank table")
            Return False
        End Try
    End Function
    Public Function exists_PaymentType(ByVal whichId As Long) As Boolean
        Try
            ' The table here is PaymentTypes, while the get_ methods read paymentmethod from
            ' Customers and paytype from In_Invoice, Out_Invoice and Subscriptions.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from PaymentTypes WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from paymenttype table")
            Return False
        End Try
    End Function
    Public Function exists_Supplier(ByVal whichId As Long) As Boolean
        Try
            ' In_Invoice and SupplierContacts each have a supplier column with its own get_ and
            ' delete methods.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Suppliers WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from supplier table")
            Return False
        End Try
    End Function
    Public Function exists_Product(ByVal whichId As Long) As Boolean
        Try
            ' Three tables hold a product column read by get_ methods: In_Products.prod_id,
            ' Offert_Products.prod_id and Subscription_Products.product_id.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Products WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from products table")
            Return False
        End Try
    End Function
    Public Function exists_InInvoice(ByVal whichId As Long) As Boolean
        Try
            ' deleteInInvoice_by_Supplier and deleteInInvoice_by_Paytype delete from this same
            ' table, so after they run, this method returns False for ids whose rows they removed.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from In_Invoice WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from incoming invoices table")
            Return False
        End Try
    End Function
    Public Function exists_Order(ByVal whichId As Long) As Boolean
        Try
            ' Order is a reserved word in T-SQL, so the table name must stay in square brackets or
            ' the statement fails to parse.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from [Order] WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from orders table")
            Return False
        End Try
    End Function
    Public Function exists_InProduct(ByVal whichId As Long) As Boolean
        Try
            ' Rows removed earlier by deleteInProduct_by_Product or deleteInProduct_by_InInvoice
            ' count as missing here.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from In_Products WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from incoming products table")
            Return False
        End Try
    End Function
    Public Function exists_Offert(ByVal whichId As Long) As Boolean
        Try
            ' Offert rows removed earlier by deleteOffert_by_Customer or deleteOffert_by_Order
            ' count as missing here.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Offert WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from incoming products table")
            Return False
        End Try
    End Function
    Public Function exists_OutInvoice(ByVal whichId As Long) As Boolean
        Try
            ' Out_Invoice rows removed earlier by deleteOutInvoice_by_Customer or
            ' deleteOutInvoice_by_Paytype count as missing here.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Out_Invoice WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from outgoing invoices table")
            Return False
        End Try
    End Function
    Public Function exists_Subscription(ByVal whichId As Long) As Boolean
        Try
            ' Subscriptions rows removed earlier by deleteSubs_by_Customer or
            ' deleteSubs_by_PayType count as missing here.
            Dim SelectCom As New SqlCommand("SELECT COUNT(*) as FoundItems from Subscriptions WHERE id = @id", verBinding)
            SelectCom.Parameters.AddWithValue("@id", whichId)
            dataLezer = SelectCom.ExecuteReader(CommandBehavior.CloseConnection)
            dataLezer.Read()
            If dataLezer("FoundItems") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error while counting id's from subscriptions table")
            Return False
        End Try
    End Function
    '---deleteMethodes-----------------------------------------------------------------------------------------------
    '---deleteContact-----------------------------------------------------------------------------------------------
    Public Function deleteContact_by_Customer(ByVal whichId As Long) As Boolean
        Try
            ' Removes every row carrying this reference value, not just one. Rows in other tables
            ' that point at the deleted rows are not touched here.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Contacts WHERE customer = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            ' The row count from ExecuteNonQuery is discarded, so True only means the statement
            ' ran, also when no row matched. False means it threw, for example on a closed
            ' connection or when the database refused the delete.
            DeleteCommand.ExecuteNonQuery()
            ' No reader is involved, so the connection stays open after ExecuteNonQuery, and the
            ' next verBinding access uses it as it is.
            Return True
        Catch ex As Exception
            ' Unlike the exists_ methods, no message is shown here. The exception is dropped, and
            ' only False reaches the caller.
            Return False
        End Try
    End Function
    Public Function deleteContact_by_Contacttype(ByVal whichId As Long) As Boolean
        Try
            ' Rows whose contacttype is NULL never equal @id, so no value of whichId deletes them.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Contacts WHERE contacttype = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            ' Each delete commits on its own in SQL Server's default autocommit mode, so a later
            ' failing delete does not undo an earlier successful one.
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteCreditnoteProduct-----------------------------------------------------------------------------------------------
    Public Function deleteCreditnoteProduct_by_Creditnote(ByVal whichId As Long) As Boolean
        Try
            ' Deleting by creditnote_id removes all lines of that credit note at once: for
            ' creditnote_id 12 with three lines, all three rows go.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Creditnote_products WHERE creditnote_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteCreditnoteProduct_by_OutProdId(ByVal whichId As Long) As Boolean
        Try
            ' A line matched by both out_prod_id and creditnote_id is removed by whichever of the
            ' two methods runs first. The other then affects no row and still returns True.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Creditnote_products WHERE out_prod_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '---deleteCreditnote-----------------------------------------------------------------------------------------------
    Public Function deleteCreditnote_by_Customer(ByVal whichId As Long) As Boolean
        Try
            ' Removing credit notes leaves their Creditnote_products rows in place, and
            ' exists_Creditnote then reports those creditnote_id values as missing.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Creditnotes WHERE customer = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteCustomer-----------------------------------------------------------------------------------------------
    Public Function deleteCustomer_by_Sector(ByVal whichId As Long) As Boolean
        Try
            ' This removes whole customer records. Rows in Contacts, Creditnotes, Offert,
            ' Out_Invoice and Subscriptions that hold those customer ids are not touched by this
            ' method and are left for their own checks.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Customers WHERE sector = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteCustomer_by_Bank(ByVal whichId As Long) As Boolean
        Try
            ' Only Customers is touched here. Suppliers rows with the same bankbank value stay
            ' until deleteSupplier_by_BankBank runs.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Customers WHERE bankbank = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteCustomer_by_Paymenttype(ByVal whichId As Long) As Boolean
        Try
            ' The WHERE filters on paymentmethod, the column get_Customers_paymenttype reads.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Customers WHERE paymentmethod = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteInInvoice-----------------------------------------------------------------------------------------------
    Public Function deleteInInvoice_by_Supplier(ByVal whichId As Long) As Boolean
        Try
            ' Removing incoming invoices leaves their In_Products rows in place, and
            ' exists_InInvoice then reports their inv_id values as missing.
            Dim DeleteCommand As New SqlCommand("DELETE FROM In_Invoice WHERE supplier = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteInInvoice_by_Paytype(ByVal whichId As Long) As Boolean
        Try
            ' Only In_Invoice is cleared here. Out_Invoice and Subscriptions rows with the same
            ' paytype have their own delete methods.
            Dim DeleteCommand As New SqlCommand("DELETE FROM In_Invoice WHERE paytype = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteInProduct-----------------------------------------------------------------------------------------------
    Public Function deleteInProduct_by_Product(ByVal whichId As Long) As Boolean
        Try
            ' Deleted In_Products rows can still be referenced from Offert_Products.in_prod_id and
            ' Out_Products.in_prod_id, and exists_InProduct then reports those values as missing.
            Dim DeleteCommand As New SqlCommand("DELETE FROM In_Products WHERE prod_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteInProduct_by_InInvoice(ByVal whichId As Long) As Boolean
        Try
            Dim DeleteCommand As New SqlCommand("DELETE FROM In_Products WHERE inv_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteOffert-----------------------------------------------------------------------------------------------
    Public Function deleteOffert_by_Customer(ByVal whichId As Long) As Boolean
        Try
            ' Removing offers leaves their Offert_Products rows in place, and exists_Offert then
            ' reports their offert_id values as missing.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Offert WHERE customer = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteOffert_by_Order(ByVal whichId As Long) As Boolean
        Try
            ' Rows whose order_id is NULL are never matched, whatever whichId is.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Offert WHERE order_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteOffertProduct-----------------------------------------------------------------------------------------------
    Public Function deleteOffertProduct_by_ProdId(ByVal whichId As Long) As Boolean
        Try
            ' Only Offert_Products rows go. In_Products rows with the same prod_id value are
            ' handled by deleteInProduct_by_Product.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Offert_Products WHERE prod_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteOffertProduct_by_InProdId(ByVal whichId As Long) As Boolean
        Try
            Dim DeleteCommand As New SqlCommand("DELETE FROM Offert_Products WHERE in_prod_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteOffertProduct_by_OffertId(ByVal whichId As Long) As Boolean
        Try
            Dim DeleteCommand As New SqlCommand("DELETE FROM Offert_Products WHERE offert_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteOutInvoice-----------------------------------------------------------------------------------------------
    Public Function deleteOutInvoice_by_Customer(ByVal whichId As Long) As Boolean
        Try
            ' Removing outgoing invoices leaves their Out_Products rows in place, and
            ' exists_OutInvoice then reports their inv_id values as missing.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Out_Invoice WHERE customer = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteOutInvoice_by_Paytype(ByVal whichId As Long) As Boolean
        Try
            Dim DeleteCommand As New SqlCommand("DELETE FROM Out_Invoice WHERE paytype = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteOutProduct-----------------------------------------------------------------------------------------------
    Public Function deleteOutProduct_by_OutInvId(ByVal whichId As Long) As Boolean
        Try
            ' Deleted Out_Products rows can still be referenced from
            ' Creditnote_products.out_prod_id, and exists_OutProduct then reports those values as
            ' missing.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Out_Products WHERE inv_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteOutProduct_by_InProdId(ByVal whichId As Long) As Boolean
        Try
            Dim DeleteCommand As New SqlCommand("DELETE FROM Out_Products WHERE in_prod_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteSubscriptionException-----------------------------------------------------------------------------------------------
    Public Function deleteSubExcept_by_SubsId(ByVal whichId As Long) As Boolean
        Try
            ' Subscription_Exceptions and Subscription_Products are cleared by separate methods,
            ' although both filter on subscription_id.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Subscription_Exceptions WHERE subscription_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteSubscriptionProduct-----------------------------------------------------------------------------------------------
    Public Function deleteSubsProduct_by_SubsId(ByVal whichId As Long) As Boolean
        Try
            Dim DeleteCommand As New SqlCommand("DELETE FROM Subscription_Products WHERE subscription_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteSubsProduct_by_ProdId(ByVal whichId As Long) As Boolean
        Try
            ' The column here is product_id, unlike prod_id in In_Products and Offert_Products.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Subscription_Products WHERE product_id = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteSubscription-----------------------------------------------------------------------------------------------
    Public Function deleteSubs_by_Customer(ByVal whichId As Long) As Boolean
        Try
            ' Removing subscriptions leaves their Subscription_Exceptions and
            ' Subscription_Products rows in place, and exists_Subscription then reports their
            ' subscription_id values as missing.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Subscriptions WHERE customer = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteSubs_by_PayType(ByVal whichId As Long) As Boolean
        Try
            Dim DeleteCommand As New SqlCommand("DELETE FROM Subscriptions WHERE paytype = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteSupplierContact-----------------------------------------------------------------------------------------------
    Public Function deleteSupplierContact_by_Supplier(ByVal whichId As Long) As Boolean
        Try
            ' SupplierContacts is a separate table from Contacts, which deleteContact_by_Customer
            ' clears by customer.
            Dim DeleteCommand As New SqlCommand("DELETE FROM SupplierContacts WHERE supplier = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function deleteSupplierContact_by_ContactType(ByVal whichId As Long) As Boolean
        Try
            Dim DeleteCommand As New SqlCommand("DELETE FROM SupplierContacts WHERE contacttype = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---deleteSupplier-----------------------------------------------------------------------------------------------
    Public Function deleteSupplier_by_BankBank(ByVal whichId As Long) As Boolean
        Try
            ' Removing suppliers leaves In_Invoice and SupplierContacts rows that hold their ids,
            ' and exists_Supplier then reports those values as missing.
            Dim DeleteCommand As New SqlCommand("DELETE FROM Suppliers WHERE bankbank = @id", verBinding)
            DeleteCommand.Parameters.AddWithValue("@id", whichId)
            DeleteCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '---openCloseConnection--------------------------------------------------------------------------------------------
    Public Function openCon() As Boolean
        ' The verBinding setter below stores the new object without closing any connection held
        ' before.
        Try
            ' If maakCon fails it returns Nothing, and Open then throws a NullReferenceException
            ' that the Catch turns into False. Any Open error, such as a missing server or
            ' database file, ends the same way.
            verBinding = maakCon()
            ' While isConnected is still False, the getter returns the fresh connection unopened,
            ' and this Open is what opens it.
            verBinding.Open()
            ' DataSource is the server part of the connection string, for example .\SQLEXPRESS,
            ' not the path of the .mdf file.
            dbLocation = verBinding.DataSource
        Catch ex As Exception
            ' The exception itself is dropped, so the caller learns only False, which the
            ' constructor turns into its general message.
            Return False
        End Try
        ' isConnected is only set here, after a successful Open. Closing the connection through
        ' breakCon or through a reader does not set it back to False.
        isConnected = True
        ' The connection is left open here. The first query uses it as it is, since the getter
        ' only reopens a Closed connection.
        Return True
    End Function

End Class
