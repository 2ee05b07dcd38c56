' Manages one SQL Server connection and a LockTable of item locks, where each row names an item
' type, an item id and the machine-and-user who took it. The constructor picks the connection
' string and opens the connection at once. Each lock method then reopens the connection if it is
' not open, because its readers run with CommandBehavior.CloseConnection, and closing such a
' reader closes the shared connection. The connection and the last reader sit in shared fields, so
' calls on one instance must not overlap. Failures are swallowed: some methods add a message to
' myErrors, others just return False or an empty string.
Imports System.Data.SqlClient
Public Class cConnector

   Private _currentUser As String = Environment.MachineName + "\" + Environment.UserName
   Private m_conString As String
   ''' <summary>
   ''' Single connection shared by every method; each call to openCon replaces it with a new one.
   ''' </summary>
   Private m_verBinding As SqlConnection
   Private m_dataLezer As SqlDataReader
   Private m_dbLocation As String
   Private m_isConnected As Boolean = False
   ''' <summary>
   ''' Collects error texts in place of exceptions. Nothing here clears it, so callers read it after
   ''' constructing the instance or after a failed call.
   ''' </summary>
   Private _myErrors As New ArrayList


   Public Sub New()


      ' The settings value is the default and is kept only when the location file below is absent.
      conString = My.Settings.simplyfactDBConnectionString

      'process connection file to find out where the database is located:
      Dim fileName As String = System.Environment.CurrentDirectory + "\centraldblocation.txt"

      Dim sr As System.IO.StreamReader
      Dim tekst As String

      'check if the file exists:
      If (System.IO.File.Exists(fileName)) Then

         sr = New System.IO.StreamReader(fileName)
         sr.Close()

         'create an instance of the IO file
         sr = System.IO.File.OpenText(fileName)

         ' The whole file content, including any line break at its end, becomes the connection
         ' string unchanged.
         tekst = sr.ReadToEnd()
         sr.Close()

         'fill the connection string:
         conString = tekst

      End If


      ' On success a new instance is already connected. On failure the instance still exists with
      ' verBinding either Nothing or closed, and the message in myErrors is the only sign.
      If Not (openCon()) Then
         'error while connecting
         _myErrors.Add("Error while initialising connection, connection to the database could not be made")
      End If


   End Sub


   Public Property conString() As String
      Get
         Return m_conString
      End Get
      Set(ByVal value As String)
         m_conString = value
      End Set
   End Property


   Public Property verBinding() As SqlConnection
      Get
         Return m_verBinding
      End Get
      Set(ByVal value As SqlConnection)
         m_verBinding = value
      End Set
   End Property


   Public Property dataLezer() As SqlDataReader
      Get
         Return m_dataLezer
      End Get
      Set(ByVal value As SqlDataReader)
         m_dataLezer = value
      End Set
   End Property


   Public Property dbLocation() As String
      Get
         Return m_dbLocation
      End Get
      Set(ByVal value As String)
         m_dbLocation = value
      End Set
   End Property

   Public Property isConnected() As Boolean
      Get
         Return m_isConnected
      End Get
      Set(ByVal value As Boolean)
         m_isConnected = value
      End Set
   End Property

   Public Property myErrors() As ArrayList
      Get
         Return _myErrors
      End Get
      Set(ByVal value As ArrayList)
         _myErrors = value
      End Set
   End Property


   ''' <summary>
   ''' Builds a new connection, opens it and records its server name in dbLocation. If maakCon
   ''' returned Nothing, Open throws and the catch returns False, so a malformed string gives False
   ''' plus maakCon's message. An unreachable server gives False with no message from this method.
   ''' isConnected is set only on success.
   ''' </summary>
   Public Function openCon() As Boolean

      Try
         m_verBinding = maakCon()
         m_verBinding.Open()
         m_dbLocation = m_verBinding.DataSource
      Catch ex As Exception
         Return False
      End Try

      m_isConnected = True
      Return True

   End Function


   ''' <summary>
   ''' The SqlConnection constructor only parses the string and does not contact the server. A
   ''' malformed string throws, and that exception is logged and turned into Nothing.
   ''' </summary>
   Public Function maakCon() As SqlConnection

      Try
         Return New SqlConnection(conString)
      Catch ex As Exception
         _myErrors.Add("Error while trying to connect to database: " & vbCrLf & ex.ToString)
         Return Nothing
      End Try

   End Function


   ''' <summary>
   ''' Closes without disposing, so verBinding stays usable and the lock methods can reopen it
   ''' later.
   ''' </summary>
   Public Sub breakCon()
      If Not (verBinding Is Nothing) Then
         verBinding.Close()
      Else
         _myErrors.Add("No open connection to the database")
      End If
   End Sub


   ''' <summary>
   ''' Sorting the ids descending makes the first row the largest id in Out_Products. The connection
   ''' must already be open, because nothing here opens it, and CloseConnection leaves it closed
   ''' after the Finally. An empty table makes Item throw, and that exception reaches the caller
   ''' after the reader is closed.
   ''' </summary>
   Public Function testConnection() As Integer

      Dim cmd As New SqlCommand("SELECT id from Out_Products ORDER by id desc", verBinding)
      dataLezer = cmd.ExecuteReader(CommandBehavior.CloseConnection)
      dataLezer.Read()

      Try
         Return CType(dataLezer.Item(0), Integer)
      Finally
         dataLezer.Close()
      End Try

   End Function

   ''' <summary>
   ''' Adds one lock row for this machine-and-user without looking for an existing lock, so two
   ''' calls give two rows; a caller wanting exclusivity has to test with a check method first. The
   ''' result is True, or False after logging; with no As clause it comes back as an Object holding
   ''' that Boolean.
   ''' </summary>
   Public Function InsertLockForMe(ByVal lockItem As String, ByVal lockId As Long)

      Try
         ' The reopen is needed because an earlier reader with CloseConnection may have closed the
         ' shared connection. A verBinding of Nothing throws here and lands in the catch.
         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmdLock As New SqlCommand
         cmdLock.CommandType = CommandType.Text
         ' lockId is a Long, so concatenating it adds only digits. The text values go through
         ' parameters, and a Nothing item is stored as an empty string.
         cmdLock.CommandText = "INSERT LockTable (locked_item, locked_id, locked_by) VALUES (@lockItem, " & lockId & ", @lockedBy)"
         cmdLock.Parameters.AddWithValue("@lockItem", If(lockItem, ""))
         cmdLock.Parameters.AddWithValue("@lockedBy", _currentUser)
         cmdLock.Connection = verBinding
         cmdLock.ExecuteNonQuery()

      Catch ex As Exception
         _myErrors.Add("Error while adding new lock item")
         Return False
      End Try
      Return True

   End Function

   Public Function checkLockItem(ByVal lockItem As String, ByVal lockId As Long) As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         ' COUNT(*) always yields exactly one row, so the Read below succeeds even when nothing is
         ' locked.
         Dim cmd As New SqlCommand("SELECT COUNT(*) as FoundItems FROM LockTable WHERE locked_item = @lockItem AND locked_id = " & lockId, verBinding)
         cmd.Parameters.AddWithValue("@lockItem", If(lockItem, ""))
         dataLezer = cmd.ExecuteReader(CommandBehavior.CloseConnection)
         dataLezer.Read()

         ' More than zero rows means locked, and duplicate rows count the same as one. Any
         ' exception is added to myErrors and returns False.
         If (dataLezer.Item("FoundItems") > 0) Then
            Return True
         Else
            Return False
         End If

      Catch ex As Exception
         _myErrors.Add("Error while checking lock item")
         Return False
      Finally
         If dataLezer IsNot Nothing Then
            dataLezer.Close()
         End If
      End Try


   End Function

   ''' <summary>
   ''' Counts like checkLockItem but skips rows whose locked_by equals whichUser, so True means
   ''' someone else holds the lock. For example, with rows by A and B for the same item, whichUser A
   ''' counts 1 and returns True; with only A's row it counts 0 and returns False.
   ''' </summary>
   Public Function checkLockItemExceptUser(ByVal lockItem As String, ByVal lockId As Long, ByVal whichUser As String) As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmd As New SqlCommand("SELECT COUNT(*) as FoundItems FROM LockTable WHERE locked_item = @lockItem AND locked_id = " & lockId & " AND locked_by <> @whichUser", verBinding)
         cmd.Parameters.AddWithValue("@lockItem", If(lockItem, ""))
         cmd.Parameters.AddWithValue("@whichUser", If(whichUser, ""))
         dataLezer = cmd.ExecuteReader(CommandBehavior.CloseConnection)
         dataLezer.Read()

         If (dataLezer.Item("FoundItems") > 0) Then
            Return True
         Else
            Return False
         End If


      Catch ex As Exception
         _myErrors.Add("Error while checking lock item")
         Return False
      Finally
         If dataLezer IsNot Nothing Then
            dataLezer.Close()
         End If
      End Try


   End Function

   ''' <summary>
   ''' Same as checkLockItemExceptUser with the user fixed to this process's identity, so a lock
   ''' held only by this user reads as not locked.
   ''' </summary>
   Public Function checkLockItemExceptMine(ByVal lockItem As String, ByVal lockId As Long) As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmd As New SqlCommand("SELECT COUNT(*) as FoundItems FROM LockTable WHERE locked_item = @lockItem AND locked_id = " & lockId & " AND locked_by <> @lockedBy", verBinding)
         cmd.Parameters.AddWithValue("@lockItem", If(lockItem, ""))
         cmd.Parameters.AddWithValue("@lockedBy", _currentUser)
         dataLezer = cmd.ExecuteReader(CommandBehavior.CloseConnection)
         dataLezer.Read()

         If (dataLezer.Item("FoundItems") > 0) Then
            Return True
         Else
            Return False
         End If


      Catch ex As Exception
         _myErrors.Add("Error while checking lock item")
         Return False
      Finally
         If dataLezer IsNot Nothing Then
            dataLezer.Close()
         End If
      End Try


   End Function


   ''' <summary>
   ''' Returns the holder of a lock on the item; with several rows, TOP 1 without ORDER BY picks any
   ''' one of them. When no row matches, Read returns False, Item throws and the catch returns "",
   ''' the same result as a failure. A NULL locked_by arrives as DBNull, which is not Nothing, and
   ''' its ToString gives "".
   ''' </summary>
   Public Function ItemIsLockedBy(ByVal lockItem As String, ByVal lockId As Long) As String

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmd As New SqlCommand("SELECT TOP 1 locked_by FROM LockTable WHERE locked_item = @lockItem AND locked_id = " & lockId, verBinding)
         cmd.Parameters.AddWithValue("@lockItem", If(lockItem, ""))
         dataLezer = cmd.ExecuteReader(CommandBehavior.CloseConnection)
         dataLezer.Read()

         If (dataLezer.Item("locked_by") IsNot Nothing) Then
            Return dataLezer.Item("locked_by").ToString
         Else
            Return ""
         End If


      Catch ex As Exception
         Return ""
      Finally
         If dataLezer IsNot Nothing Then
            dataLezer.Close()
         End If
      End Try


   End Function

   ''' <summary>
   ''' Looks up by LockTable row id, the kind of id getLockedItemsByMe returns; otherwise it behaves
   ''' like the overload above.
   ''' </summary>
   Public Function ItemIsLockedBy(ByVal id As Long) As String

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmd As New SqlCommand("SELECT TOP 1 locked_by FROM LockTable WHERE id = " & id, verBinding)
         dataLezer = cmd.ExecuteReader(CommandBehavior.CloseConnection)
         dataLezer.Read()

         If (dataLezer.Item("locked_by") IsNot Nothing) Then
            Return dataLezer.Item("locked_by").ToString
         Else
            Return ""
         End If


      Catch ex As Exception
         Return ""
      Finally
         If dataLezer IsNot Nothing Then
            dataLezer.Close()
         End If
      End Try


   End Function


   ''' <summary>
   ''' Returns LockTable row ids. A failure is added to myErrors and returns an empty or partly
   ''' filled list.
   ''' </summary>
   Public Function getLockedItemsByUser(ByVal currentUser As String) As List(Of Long)

      Dim listArray As New List(Of Long)

      Try
         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If
         Dim cmd As New SqlCommand("SELECT id from LockTable WHERE locked_by = @lockedBy", verBinding)
         cmd.Parameters.AddWithValue("@lockedBy", If(currentUser, ""))
         dataLezer = cmd.ExecuteReader(CommandBehavior.CloseConnection)

         While (dataLezer.Read)
            ' Item(0) is an Object and is converted to Long by Add; rows read before a failure
            ' stay in the returned list.
            listArray.Add(dataLezer.Item(0))
         End While

      Catch ex As Exception
         _myErrors.Add("Error while listing locked items")

      Finally
         If dataLezer IsNot Nothing Then
            dataLezer.Close()
         End If
      End Try

      Return listArray

   End Function

   ''' <summary>
   ''' Same query as getLockedItemsByUser with the user fixed to this process's identity; the
   ''' returned ids fit deleteLockById.
   ''' </summary>
   Public Function getLockedItemsByMe() As List(Of Long)

      Dim listArray As New List(Of Long)

      Try
         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If
         Dim cmd As New SqlCommand("SELECT id from LockTable WHERE locked_by = @lockedBy", verBinding)
         cmd.Parameters.AddWithValue("@lockedBy", _currentUser)
         dataLezer = cmd.ExecuteReader(CommandBehavior.CloseConnection)

         While (dataLezer.Read)
            listArray.Add(dataLezer.Item(0))
         End While

      Catch ex As Exception
         _myErrors.Add("Error while listing locked items")

      Finally
         If dataLezer IsNot Nothing Then
            dataLezer.Close()
         End If
      End Try

      Return listArray

   End Function


   ''' <summary>
   ''' The affected-row count from ExecuteNonQuery is discarded, so True means only that no
   ''' exception occurred, and a missing id also gives True. None of the delete methods write to
   ''' myErrors.
   ''' </summary>
   Public Function deleteLockById(ByVal whichId As Long) As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmdDelete As New SqlCommand("DELETE FROM LockTable WHERE id = " & whichId, verBinding)
         cmdDelete.ExecuteNonQuery()

         Return True

      Catch ex As Exception
         Return False
      End Try


   End Function

   ''' <summary>
   ''' Removes only the given user's locks on the item, so other users' locks survive; several rows
   ''' of that user are all removed.
   ''' </summary>
   Public Function deleteLockByUserAndItemAndItemId(ByVal lockItem As String, ByVal lockId As Long, ByVal currentUser As String) As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmdDelete As New SqlCommand("DELETE FROM LockTable WHERE locked_item = @lockItem AND locked_id = " & lockId & " AND locked_by = @lockedBy", verBinding)
         cmdDelete.Parameters.AddWithValue("@lockItem", If(lockItem, ""))
         cmdDelete.Parameters.AddWithValue("@lockedBy", If(currentUser, ""))
         cmdDelete.ExecuteNonQuery()

         Return True

      Catch ex As Exception
         Return False
      End Try


   End Function


   Public Function deleteLockByMeAndItemAndItemId(ByVal lockItem As String, ByVal lockId As Long) As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmdDelete As New SqlCommand("DELETE FROM LockTable WHERE locked_item = @lockItem AND locked_id = " & lockId & " AND locked_by = @lockedBy", verBinding)
         cmdDelete.Parameters.AddWithValue("@lockItem", If(lockItem, ""))
         cmdDelete.Parameters.AddWithValue("@lockedBy", _currentUser)
         cmdDelete.ExecuteNonQuery()

         Return True

      Catch ex As Exception
         Return False
      End Try


   End Function


   ''' <summary>
   ''' Removes the item's locks regardless of who took them.
   ''' </summary>
   Public Function deleteLockByItemAndItemId(ByVal lockItem As String, ByVal lockId As Long) As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmdDelete As New SqlCommand("DELETE FROM LockTable WHERE locked_item = @lockItem AND locked_id = " & lockId, verBinding)
         cmdDelete.Parameters.AddWithValue("@lockItem", If(lockItem, ""))
         cmdDelete.ExecuteNonQuery()

         Return True

      Catch ex As Exception
         Return False
      End Try


   End Function

   ''' <summary>
   ''' Deletes every lock row of one user, across all items.
   ''' </summary>
   Public Function deleteAllLocksByUser(ByVal currentUser As String) As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         Dim cmdDelete As New SqlCommand("DELETE FROM LockTable WHERE locked_by = @lockedBy", verBinding)
         cmdDelete.Parameters.AddWithValue("@lockedBy", If(currentUser, ""))
         cmdDelete.ExecuteNonQuery()

         Return True

      Catch ex As Exception
         Return False
      End Try


   End Function


   Public Function deleteAllLocks() As Boolean

      Try

         If (verBinding.State <> ConnectionState.Open) Then
            verBinding.Open()
         End If

         ' TRUNCATE removes every row of every user in one statement. On SQL Server it needs more
         ' rights than DELETE and resets the table's identity seed.
         Dim cmdDelete As New SqlCommand("TRUNCATE TABLE LockTable", verBinding)
         cmdDelete.ExecuteNonQuery()

         Return True

      Catch ex As Exception
         Return False
      End Try


   End Function


End Class
