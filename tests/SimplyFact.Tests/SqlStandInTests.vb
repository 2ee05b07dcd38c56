Imports System.Data.SqlClient
Imports System.IO
Imports Xunit
Imports ZensaTo
Imports ZensaTo.simplyfactDBDataSetTableAdapters

''' <summary>The database through Mono's SqlClient and the SQL Server stand-in: ZensaTo's adapters and
''' record locks, and the SQL Server behaviour they rest on. Not beside other tests: cConnector reads
''' centraldblocation.txt in the current directory, which other tests move.</summary>
<Collection(SqlStandInTests.Alone)>
Public Class SqlStandInTests
    ''' <summary>
    ''' The collection's name, used by the Collection attribute above and by the definition at the
    ''' end of the file.
    ''' </summary>
    Public Const Alone As String = "current directory left alone"

    Private ReadOnly m_Db As SqlStandIn = SqlStandIn.Instance

    Public Sub New()
        m_Db.UseFor(GetType(simplyfactDBDataSet).Assembly)
    End Sub

    ''' <summary>
    ''' Writes one supplier through a typed table. Update must report one row, and the row then
    ''' carries its database id. The .997 ms time is read back exactly below.
    ''' </summary>
    Private Shared Function NewSupplier(name As String) As Long
        Dim table As New simplyfactDBDataSet.SuppliersDataTable()
        Dim row As simplyfactDBDataSet.SuppliersRow = table.AddSuppliersRow(True, "S", name, False, "Ann", "BE0123", "Street 1", "1000", "Brussels", Nothing, New Date(2024, 5, 6, 7, 8, 9, 997), "remarks", "acc", "iban", Nothing)
        Assert.Equal(1, New SuppliersTableAdapter().Update(table))
        Return row.id
    End Function

    <Fact>
    Public Sub SupplierIsAddedReadChangedAndDeletedThroughTheAdapter()
        Dim adapter As New SuppliersTableAdapter()
        Dim id As Long = NewSupplier("Supplier One")

        Dim read As simplyfactDBDataSet.SuppliersDataTable = adapter.GetDataById(id)
        Assert.Equal("Supplier One", read(0).name)
        Assert.Equal(New Date(2024, 5, 6, 7, 8, 9, 997), read(0).suppliersince)
        Assert.True(read(0).Isadress_countryNull())

        read(0).name = "Supplier 1"
        Assert.Equal(1, adapter.Update(read))
        Assert.Equal("Supplier 1", adapter.GetDataById(id)(0).name)

        ' Delete only marks the row. The next Update sends the delete and must report one row,
        ' after which GetDataById finds none.
        read(0).Delete()
        Assert.Equal(1, adapter.Update(read))
        Assert.Equal(0, adapter.GetDataById(id).Count)
    End Sub

    <Fact>
    Public Sub ChangedInvoiceMatchesItsMoneyAndDecimalValuesAndAStaleCopyIsRefused()
        Dim adapter As New In_InvoiceTableAdapter()
        Dim supplier As Long = NewSupplier("Money")
        ' A twelve-digit amount with four decimals checks that decimal values pass to and from the
        ' database unchanged. The id is then taken as the latest.
        adapter.Insert(1, supplier, Today, False, Today, 1, Today.AddDays(30), 12.5D, 123456789012.3456D, False, False, "")
        Dim id As Long = adapter.SelectLatestIdQuery().Value

        Dim mine As simplyfactDBDataSet.In_InvoiceDataTable = adapter.GetDataById(id)
        ' Two copies of the same row, both holding the original values.
        Dim stale As simplyfactDBDataSet.In_InvoiceDataTable = adapter.GetDataById(id)
        Assert.Equal(123456789012.3456D, mine(0).amount_discount)
        mine(0).amount_discount = 99.99D
        Assert.Equal(1, adapter.Update(mine))
        Assert.Equal(99.99D, adapter.GetDataById(id)(0).amount_discount)

        stale(0).percent_discount = 1D
        ' The update matches the stale copy's original values, which no longer hold after the
        ' change above. No row is affected, so the adapter throws DBConcurrencyException.
        Assert.Throws(Of DBConcurrencyException)(Sub() adapter.Update(stale))
    End Sub

    <Fact>
    Public Sub DeletedIdIsNotGivenAgain()
        Dim adapter As New In_InvoiceTableAdapter()
        Dim supplier As Long = NewSupplier("Ids")
        adapter.Insert(2, supplier, Today, False, Today, 1, Today, Nothing, Nothing, Nothing, Nothing, Nothing)
        Dim first As Long = adapter.SelectLatestIdQuery().Value
        Assert.Equal(1, adapter.DeleteByIdQuery(first))
        ' A second delete of the same id affects no row. The next insert then gets a higher id,
        ' not the freed one.
        Assert.Equal(0, adapter.DeleteByIdQuery(first))

        adapter.Insert(3, supplier, Today, False, Today, 1, Today, Nothing, Nothing, Nothing, Nothing, Nothing)
        Assert.True(adapter.SelectLatestIdQuery().Value > first)
    End Sub

    <Fact>
    Public Sub InvoiceUpdateCountsOneRowAndStampsItsAlteredDate()
        Dim customers As New CustomersTableAdapter()
        customers.Insert(True, "C", "Customer", False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Today, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Dim customer As Long = CLng(customers.SelectLatestIdQuery())
        Dim invoices As New Out_InvoiceTableAdapter()
        Dim id As Long = CLng(invoices.InsertReturnScopeIdentityQuery(1, customer, Today, Today, False, Nothing, 1, Nothing, Nothing, False, False, "", False, Nothing, Nothing, 1))
        ' This is one second before now. The count by id and this date is 0 both before and after
        ' the update, while a minute from now it counts 1, so the update stamped a time between
        ' the two.
        Dim before As Date = Now.AddSeconds(-1)
        Assert.Equal(0, invoices.CountByIdAndMaxAlteredDateQuery(id, before).Value)

        Assert.Equal(1, invoices.UpdatePayTypeByIdQuery(2, id))

        Assert.Equal(0, invoices.CountByIdAndMaxAlteredDateQuery(id, before).Value)
        Assert.Equal(1, invoices.CountByIdAndMaxAlteredDateQuery(id, Now.AddMinutes(1)).Value)
    End Sub

    <Fact>
    Public Sub LockedItemsAndUsersCompareWithoutCaseOrTrailingSpaces()
        Dim locks As New cConnector()
        Dim me_ As String = Environment.MachineName & "\" & Environment.UserName
        Assert.True(locks.InsertLockForMe("Customer", 4711))

        ' Item and user compare without case or trailing spaces. "CUSTOMER " finds the "Customer"
        ' lock, and the own name upper-cased with two spaces is not counted as another user, while
        ' "someone else" is.
        Assert.True(locks.checkLockItem("CUSTOMER ", 4711))
        Assert.False(locks.checkLockItemExceptUser("customer", 4711, me_.ToUpperInvariant() & "  "))
        Assert.True(locks.checkLockItemExceptUser("customer", 4711, "someone else"))
        ' Deleting by item and id frees the lock, so the last check finds none.
        Assert.True(locks.deleteLockByItemAndItemId("customer", 4711))
        Assert.False(locks.checkLockItem("Customer", 4711))
    End Sub

    <Fact>
    Public Sub UnknownTableRaisesSqlException()
        Using con As New SqlConnection(m_Db.ConnectionString)
            con.Open()
            Dim cmd As New SqlCommand("SELECT COUNT(*) as FoundItems from Orders WHERE id = @id", con)
            cmd.Parameters.AddWithValue("@id", 1L)
            Dim ex As SqlException = Assert.Throws(Of SqlException)(Sub() cmd.ExecuteScalar())
            ' 208 is SQL Server's error number for an invalid object name; the schema has no
            ' Orders table.
            Assert.Equal(208, ex.Number)
        End Using
    End Sub

    <Fact>
    Public Sub MissingDatabaseIsMadeFromTheSchemaScript()
        ' A second SqlStandIn with its own folder makes a new database file from the schema
        ' script, with 4 payment types and 1 protection row. The Using block stops it and deletes
        ' the folder.
        Using db As New SqlStandIn()
            Assert.True(File.Exists(db.DatabaseFile))
            Using con As New SqlConnection(db.ConnectionString)
                con.Open()
                Assert.Equal(4, CInt(New SqlCommand("SELECT COUNT(*) FROM PaymentTypes", con).ExecuteScalar()))
                Assert.Equal(1, CInt(New SqlCommand("SELECT COUNT(*) FROM protection", con).ExecuteScalar()))
            End Using
        End Using
    End Sub
End Class

''' <summary>
''' DisableParallelization makes xUnit run this collection alone, never beside another collection.
''' </summary>
<CollectionDefinition(SqlStandInTests.Alone, DisableParallelization:=True)>
Public Class CurrentDirectoryLeftAlone
End Class
