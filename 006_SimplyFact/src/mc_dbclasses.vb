Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class mc_dbclasses
    ''' <summary>
    ''' Shared by every call. The stock queries close it in Finally, and openConnection replaces it
    ''' with a new SqlConnection when reopening.
    ''' </summary>
    Private m_cnn As SqlConnection

    Public Sub New()
        openConnection()
    End Sub
    ''' <summary>
    ''' Any failure, including a bad connection string, is swallowed and reported only as False.
    ''' </summary>
    Private Function openConnection() As Boolean
        Try
            Dim m_cnnstring As String = My.Settings.simplyfactDBConnectionString
            m_cnn = New SqlConnection(m_cnnstring)
            m_cnn.Open()
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Public Sub closeConnection()
        If Not m_cnn Is Nothing AndAlso Not m_cnn.State = ConnectionState.Closed Then
            Try
                m_cnn.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Function emptyAllTables() As Boolean
        ' Reopens the connection when it is missing or closed, as it is after a stock query.
        If m_cnn Is Nothing OrElse m_cnn.State = ConnectionState.Closed Then
            If Not openConnection() Then Return False
        End If

        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = m_cnn
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.CommandText = "DeleteAllTables"

        Try
            ' Only SqlException is caught and shown; other exceptions reach the caller. The
            ' connection stays open afterwards.
            sqlCmd.ExecuteNonQuery()
        Catch ex As SqlClient.SqlException
            MessageBox.Show(ex.Message)
            Return False
        End Try

        Return True
    End Function

    Public Function GetStockViewByDate(ByVal sqlCmd As SqlClient.SqlCommand) As DataSet

        Try
            ' The caller's command is cloned, so its parameters are used while its own
            ' CommandText, type and connection stay unchanged.
            Dim sqlCmd2 As SqlClient.SqlCommand = DirectCast(sqlCmd.Clone(), SqlClient.SqlCommand)

            sqlCmd2.CommandType = CommandType.StoredProcedure
            sqlCmd2.CommandText = "stockInProductsCountByDate"
            sqlCmd2.Connection = m_cnn

            Dim objDataAdapter As New SqlClient.SqlDataAdapter(sqlCmd2)
            Dim returnSet As New DataSet("StockProducts")

            If Not m_cnn.State = ConnectionState.Open Then openConnection()

            ' Results go into a table named "stockproducts" in a DataSet named "StockProducts".
            objDataAdapter.Fill(returnSet, "stockproducts")
            objDataAdapter.Dispose()
            Return returnSet

        Catch
            Throw           ' When we throw without an expression, we rethrow the exception
        Finally             ' Always do this
            ' Runs on success and on failure, so every call leaves the connection closed and the
            ' next database call reopens it.
            closeConnection()
        End Try

    End Function

    Public Function GetStockQuantity(ByVal sqlCmd As SqlClient.SqlCommand) As DataSet

        Try
            ' Follows the same flow as GetStockViewByDate with the StockQuantity procedure, the
            ' same DataSet and table names, and the connection closed afterwards.
            Dim sqlCmd2 As SqlClient.SqlCommand = DirectCast(sqlCmd.Clone(), SqlClient.SqlCommand)

            sqlCmd2.CommandType = CommandType.StoredProcedure
            sqlCmd2.CommandText = "StockQuantity"
            sqlCmd2.Connection = m_cnn

            Dim objDataAdapter As New SqlClient.SqlDataAdapter(sqlCmd2)
            Dim returnSet As New DataSet("StockProducts")

            If Not m_cnn.State = ConnectionState.Open Then openConnection()

            objDataAdapter.Fill(returnSet, "stockproducts")
            objDataAdapter.Dispose()
            Return returnSet

        Catch
            Throw           ' When we throw without an expression, we rethrow the exception
        Finally             ' Always do this
            closeConnection()
        End Try

    End Function
End Class
