' A dialog that loads a tab-separated geodata text file into the Geodata table. The user picks a
' file and the Import button validates the path. GeoFileImport then takes the country code from
' the file name, deletes that country's existing rows and runs a server-side BULK INSERT through
' doDbQuery. Errors are logged and shown as messages, and the form closes only after a successful
' import.
Imports System.Data.SqlClient
Imports System.IO
Imports ZensaTo

Public Class f_ImportGeoData
  Private mMessages As languageFile
  Private mLang As languageFile
  ''' <summary>
  ''' Last path chosen in the file dialog. The import reads the text box instead, so a path typed or
  ''' edited there is what gets imported.
  ''' </summary>
  Private mOpenLoc As String

  Public Delegate Sub SetProgressBarInvoke(ByVal WSteps As Integer)
  Friend WithEvents GeodataTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.GeodataTableAdapter

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    mLang = cGeneral.languagefile
    mMessages = cGeneral.mMessages
    InitializeComponent()
    mLang.LoadCaptions(Me)
    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Private Sub Select_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select_btn.Click

    ' Show open file dialog box
    ' Save the current directory
    Dim curDir As String = System.Environment.CurrentDirectory

    If (OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
      mOpenLoc = OpenFileDialog1.FileName
      BULocationTextBox.Text = mOpenLoc
    End If

    ' Restore the current directory
    System.Environment.CurrentDirectory = curDir
  End Sub

  Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_btn.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles Import_Button.Click

    ' A path of four characters or fewer is rejected, since it cannot hold a name plus ".txt". For
    ' example, "a.tx" fails this check while "x.txt" (five characters) passes.
    If (BULocationTextBox.Text.Length <= 4) Then
      Windows.Forms.MessageBox.Show(mMessages.translateEntry("<Invalid or no file defined>"))
      Return
    End If

    Dim geoInfo = New FileInfo(BULocationTextBox.Text)
    If Not geoInfo.Exists Then
      Main.err.appendError(Nothing, mMessages.translateEntry("<Tried importing non-existant geodata file>"))
      Windows.Forms.MessageBox.Show(mMessages.translateEntry("<Tried importing non-existant geodata file>"))
      Return
    End If

    ' If GeoFileImport throws, result stays False, so the failure message below also appears after
    ' the error message.
    Dim result As Boolean = False
    Try
      result = GeoFileImport(geoInfo)
    Catch ex As Exception
      Main.err.appendError(Nothing, mMessages.translateEntry("<Error while trying to import Geodata data file>"))
      Windows.Forms.MessageBox.Show(mMessages.translateEntry("<Error while trying to import Geodata data file>"))
    End Try

    If (result = True) Then
      Windows.Forms.MessageBox.Show(mMessages.translateEntry("<Geodata data file was imported>"))
      Me.Close()
    Else
      Windows.Forms.MessageBox.Show(mMessages.translateEntry("<Failed to import Geodata data file>"))
    End If

  End Sub

  Private Sub f_ImportXls_Load(sender As Object, e As EventArgs) Handles Me.Load

  End Sub

  Public Function GeoFileImport(geoFile As FileInfo) As Boolean

    Dim strSqlImport As String
    Dim countryAbbreviation As String


    ' Only import the *.txt extension
    Select Case (geoFile.Extension)
      Case ".txt"

      ' Any extension other than ".txt", including none, returns False before the database is
      ' touched.
      Case Else
        Return False
    End Select

    ' The file name without its extension becomes the country code for the delete. For example,
    ' "XY.txt" gives "XY".
    countryAbbreviation = System.IO.Path.GetFileNameWithoutExtension(geoFile.FullName)

    Try
      GeodataTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.GeodataTableAdapter()
    Catch exSql As Exception
      Return False
    End Try

    ' First delete all the data of this country in the database
    Try
			' If this delete fails, the error is shown and the bulk load does not run.
			GeodataTableAdapter.DeleteByCountryCode(countryAbbreviation)
		Catch exSql As Exception
			Main.err.appendError(exSql, mMessages.translateEntry("<Error while trying to delete current Geodata data for country>") & " " & countryAbbreviation)
			Windows.Forms.MessageBox.Show(mMessages.translateEntry("<Error while trying to delete current Geodata data for country>") & " " & countryAbbreviation)
			Return False
		End Try

		' The path is embedded as a SQL string literal, so single quotes are doubled. The file is
		' read by the database server, which must be able to reach this path. Fields are
		' tab-separated and rows end with a line feed.
		strSqlImport = "BULK INSERT Geodata" & _
"    FROM '" & geoFile.FullName.Replace("'", "''") & "'" & _
"    WITH" & _
"    (" & _
"    FIELDTERMINATOR = '\t'," & _
"    ROWTERMINATOR = '0x0a'" & _
"    )"

		Try
			' doDbQuery reports its own query errors as False. This catch mainly receives failures
			' from opening the connection, which happens outside doDbQuery's Try.
			Dim results As Boolean = doDbQuery(strSqlImport)
			If Not results Then Return False
		Catch exSql As Exception
			Main.err.appendError(exSql, mMessages.translateEntry("<Error while trying to import Geodata data for country>") & " " & countryAbbreviation)
			Return False
		End Try

    Return True

  End Function

  Private Function doDbQuery(ByVal whichSql As String) As Boolean

    Dim connectionString As String
    Dim Connection As SqlConnection
    Dim Command As SqlCommand

    ' connect to the SQL database
    connectionString = My.Settings.simplyfactDBConnectionString
    Connection = New SqlConnection(connectionString)
    ' Open runs before the Try, so a connection failure propagates to the caller unlogged here.
    Connection.Open()

    ' define query on connection
    Try
      Command = New SqlCommand(whichSql, Connection)
      Command.ExecuteNonQuery()

    Catch ex As SqlException
      ' Any SqlException means the query failed; it is logged and the connection is closed.
      Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to execute direct query sql>"))
      Connection.Close()
      Return False
    Catch ex As Exception
      Main.err.appendError(Nothing, mMessages.translateEntry("<Error while trying to execute direct query sql>"))
      Connection.Close()
      Return False
    End Try

    Connection.Close()
    Return True

  End Function

  ''' <summary>
  ''' Sets the step size, then advances the bar once by that amount. The signature matches
  ''' SetProgressBarInvoke.
  ''' </summary>
  Public Sub SetProgress(ByVal WSteps As Integer)
    ToolStripProgressBar1.Step = WSteps
    ToolStripProgressBar1.PerformStep()
  End Sub

End Class
